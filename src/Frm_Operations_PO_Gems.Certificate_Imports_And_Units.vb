' Handles the gem purchase-order form's selling-discount math, its unit-dependent price labels,
' and the filling of stone fields from grading-lab reports. The discount code works back from a
' typed total selling price to a percentage, and stores the discounted per-carat price in form
' state. SellingDiscount flags manual-total mode. Report imports read the number in
' T_Certificate_Number: GIA loads a web page in WebView21, while HRD and IGI call REST endpoints
' whose base addresses come from app settings, deserialize JSON with Newtonsoft and copy the first
' report into the controls. The unit and sell-by-piece handlers rewrite the same price labels, so
' the last one to run sets their text.
Imports RestSharp
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports System.Security.Cryptography

Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works back from a manually entered total selling price to the discount percentage. It runs
    ''' only when the total box is not empty, and relies on late-bound conversion of the text boxes
    ''' to numbers.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles B_Selling_Discount.Click

        If Not T_Total_Selling_Price_CT.Text = "" Then
            ' Discount is (list total - entered total) as a percentage of the list total. With 100
            ' per carat, 2 carats and a total of 180, this gives (200 - 180) / (0.01 * 200) = 10,
            ' rounded to two decimals.
            T_Selling_Discount.Text = Math.Round(((T_Selling_Price_Carat.Text * T_Carat.Text) - T_Total_Selling_Price_CT.Text) / (0.01 * T_Selling_Price_Carat.Text * T_Carat.Text), 2)

            ' Applies the just-computed percentage to the per-carat price. In the example above,
            ' 100 - 100 * 0.01 * 10 = 90.
            Selling_Price_Carat_After_Discount = T_Selling_Price_Carat.Text - (T_Selling_Price_Carat.Text * 0.01 * T_Selling_Discount.Text)
        End If

    End Sub

    Private Sub CB_Update_Total_SELLING_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Update_Total_SELLING.CheckedChanged
        ' Checking unlocks the total selling price for typing and shows the button that derives
        ' the discount from it. SellingDiscount = 1 marks this manual mode.
        If CB_Update_Total_SELLING.Checked = True Then
            B_Selling_Discount.Visible = True
            T_Total_Selling_Price_CT.ReadOnly = False
            SellingDiscount = 1

        Else
            B_Selling_Discount.Visible = False
            T_Total_Selling_Price_CT.ReadOnly = True
            SellingDiscount = 0
            ' Leaving manual mode locks the total again and recalculates the selling price from
            ' the discount instead of from the typed total.
            Cal_Selling_Price_After_Discount()
        End If
    End Sub

    Private Sub CB_Sell_By_Piece_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Sell_By_Piece.CheckedChanged
        If CB_Sell_By_Piece.Checked = True Then

            ' The purchase label stays per carat when the main form's
            ' Gems_Purchase_Price_Per_Carat_Only setting is "1". Only the selling side then
            ' switches to per piece.
            If Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then
                L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT"
            Else
                L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/PC"
            End If

            CB_Parcel.Visible = True
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/PC"
        Else
            L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT"
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/CT"
            CB_Parcel.Visible = False
            ' Parcel is unchecked as well as hidden, so it cannot stay set once selling by piece
            ' is off.
            CB_Parcel.Checked = False
        End If

        ' Prices are recalculated only when piece mode is switched on. Switching it off changes
        ' the labels alone.
        If CB_Sell_By_Piece.Checked = True Then
            Cal_Purchase_Price_After_Discount()
            Cal_Selling_Price_After_Discount()
        End If
    End Sub

    ''' <summary>
    ''' Marks the stone as GIA-certified and opens the GIA report-check page for the entered number
    ''' in the embedded browser. The wait label is shown here but not hidden by this method.
    ''' </summary>
    Public Sub GIA_Import()
        LabelPleaseWait.Visible = True
        LabelPleaseWait.ForeColor = Color.Red
        CB_Certificate.Checked = True
        CB_Certificate_Type.Text = "GIA"
        Dim Gwindow As String = String.Format("https://www.gia.edu/report-check?locale=en_US&reportno={0}", T_Certificate_Number.Text.Trim)

        ' When the browser already shows this exact address, it is reloaded rather than
        ' reassigned, which forces a fresh load of the same report.
        If Not WebView21.Source Is Nothing AndAlso WebView21.Source.ToString = Gwindow Then
            WebView21.CoreWebView2.Reload()
        Else
            WebView21.Source = New Uri(Gwindow)
        End If

    End Sub

    Public Sub HRD_Import()

        CB_Certificate.Checked = True
        CB_Certificate_Type.Text = "HRD"

        LabelPleaseWait.Visible = True
        LabelPleaseWait.ForeColor = Color.Red
        ' The base address is read from the "HRD Reports" app setting, and the request path adds
        ' the report number.
        Dim HRD_Client As New RestSharp.RestClient(System.Configuration.ConfigurationManager.AppSettings.Get("HRD Reports"))

        Dim HRD_Request As New RestSharp.RestRequest(String.Format("/Diamond/GetReport?reportNumber={0}&externalId=", T_Certificate_Number.Text.Trim), Method.GET)

        Dim HRD_Response As RestSharp.RestResponse = HRD_Client.Execute(HRD_Request)

        If HRD_Response.IsSuccessful Then
            ' The response is parsed as a list of reports, and only the first one is used to fill
            ' the form.
            Dim HRD_ReportList As List(Of DiamondReport) = JsonConvert.DeserializeObject(Of List(Of DiamondReport))(HRD_Response.Content)

            Dim HRD_Report As DiamondReport = HRD_ReportList(0)


            CB_Cut.Text = HRD_Report.basicInfo.shape
            ' Strips the " ct" suffix, so "1.01 ct" becomes "1.01".
            T_Carat.Text = HRD_Report.basicInfo.carat.ToString.Replace(" ct", "")

            ' Checking if the number contains "Carat" or "Carats"
            T_Carat.Text = T_Carat.Text.Replace("Carats", "").Trim()
            ' "Carats" is removed before "Carat"; in the other order, "1.01 Carats" would leave a
            ' stray "s".
            T_Carat.Text = T_Carat.Text.Replace("Carat", "").Trim()


            CB_Color.Text = HRD_Report.basicInfo.colourResult.colourGrade
            CB_Clarity.Text = HRD_Report.basicInfo.clarityGrade

            ' The laser box is ticked whenever the report lists at least one inscription.
            If HRD_Report.laserInscriptions.laserInscriptions.Count <> 0 Then
                CB_LASER.Checked = True
            Else
                CB_LASER.Checked = False
            End If

            T_TD_PERCENTAGE.Text = HRD_Report.extraInfo.measurements.totalDepth
            T_TABLE_PERCENTAGE.Text = HRD_Report.extraInfo.measurements.tableWidth
            Dim sizeMeasurements As String = HRD_Report.extraInfo.measurements.sizeMeasurements.ToString().Replace(" mm", "")

            ' HRD gives length-width x depth. For example, "6.50 - 6.55 x 4.02" splits on "x" and
            ' then on "-" into 6.50, 6.55 and 4.02. Any other shape leaves the dimension boxes
            ' empty.
            Dim parts() As String = sizeMeasurements.Split("x")
            Dim length As String = ""
            Dim width As String = ""
            Dim depth As String = ""

            If parts.Length = 2 Then
                Dim lengthWidthParts() As String = parts(0).Trim().Split("-")

                If lengthWidthParts.Length = 2 Then
                    length = lengthWidthParts(0).Trim()
                    width = lengthWidthParts(1).Trim()
                End If

                depth = parts(1).Trim()
            End If

            T_DIMENSIONS_LENGTH.Text = length
            T_DIMENSIONS_WIDTH.Text = width
            T_DIMENSIONS_DEPTH.Text = depth


            CB_Finish_Cut.Text = HRD_Report.basicInfo.cut.proportions
            CB_Finish_Polish.Text = HRD_Report.basicInfo.cut.polish
            CB_Finish_Symmetry.Text = HRD_Report.basicInfo.cut.symmetry

            ' The report's "nil" fluorescence is shown as "None" in the form's list.
            If HRD_Report.basicInfo.colourResult.fluorescenceLongWave = "nil" Then
                CB_FL.Text = "None"
            Else
                CB_FL.Text = HRD_Report.basicInfo.colourResult.fluorescenceLongWave
            End If

            CB_Stone_Name.Text = "White Diamond"
            T_Stones_Count.Text = "1"
        Else
            ' On failure, only the console gets the error. The form fields keep their previous
            ' values, and the wait label is still hidden below.
            Console.WriteLine("Error: " & HRD_Response.ErrorMessage)
        End If

        LabelPleaseWait.Visible = False
    End Sub

    Public Sub IGI_Import()
        CB_Certificate.Checked = True
        CB_Certificate_Type.Text = "IGI"

        Dim F_ReportNumber As String = T_Certificate_Number.Text.Trim
        LabelPleaseWait.Visible = True
        LabelPleaseWait.ForeColor = Color.Red
        ' The base address comes from the "IGI Reports" app setting, and the report number goes in
        ' the query string.
        Dim Client As New RestClient(System.Configuration.ConfigurationManager.AppSettings.Get("IGI Reports"))
        Dim request As New RestRequest(String.Format("/report/details?r={0}", F_ReportNumber), Method.GET)
        request.AddHeader("Ocp-Apim-Subscription-Key", "YOUR_IGI_SUBSCRIPTION_KEY")

        ' Execute the request
        Dim response As RestResponse = Client.Execute(request)

        ' Check if the request was successful
        If response.IsSuccessful Then
            ' Numbers starting with "LG" are parsed with the lab-grown schema; all others use the
            ' gemstone schema, whose fields differ.
            If F_ReportNumber.StartsWith("LG") Then
                Dim IGILabGrownReportList As List(Of IGILabGrownDiamondReport) = JsonConvert.DeserializeObject(Of List(Of IGILabGrownDiamondReport))(response.Content)
                Dim IGILabGrownReport As IGILabGrownDiamondReport = IGILabGrownReportList(0)

                ' A report without a carat weight is treated as not found. A message is shown and
                ' the method exits early, so the wait label is hidden here.
                If IGILabGrownReport.CARAT_WEIGHT = Nothing Then
                    Cls_Other_Functions.LocalizedMsgBox("Report doesn't exist", MsgBoxStyle.Information, "")
                    LabelPleaseWait.Visible = False
                    Exit Sub
                End If

                T_Carat.Text = IGILabGrownReport.CARAT_WEIGHT.ToString.Replace(" Carats", "").Trim

                ' Checking if the number contains "Carat" or "Carats"
                T_Carat.Text = T_Carat.Text.Replace("Carats", "").Trim()
                T_Carat.Text = T_Carat.Text.Replace("Carat", "").Trim()

                CB_Cut.Text = IGILabGrownReport.SHAPE_AND_CUT
                CB_Finish_Cut.Text = IGILabGrownReport.CUT_GRADE
                CB_Color.Text = IGILabGrownReport.COLOR_GRADE
                CB_Clarity.Text = IGILabGrownReport.CLARITY_GRADE
                CB_Finish_Polish.Text = IGILabGrownReport.POLISH
                CB_Finish_Symmetry.Text = IGILabGrownReport.SYMMETRY
                CB_FL.Text = IGILabGrownReport.FLUORESCENCE

                If Not IGILabGrownReport.Inscription.ToString.Trim = "" Then
                    CB_LASER.Checked = True
                Else
                    CB_LASER.Checked = False
                End If

                T_TABLE_PERCENTAGE.Text = IGILabGrownReport.Table_Size
                T_TD_PERCENTAGE.Text = IGILabGrownReport.Total_Depth
                Dim measurements As String = IGILabGrownReport.Measurements.ToString().Replace(" mm", "")

                ' IGI gives three values joined by "x", so "6.50 x 6.55 x 4.02" fills length,
                ' width and depth. Any other count leaves all three empty.
                Dim parts() As String = measurements.Split("x")
                Dim length As String = ""
                Dim width As String = ""
                Dim depth As String = ""

                If parts.Length = 3 Then
                    length = parts(0).Trim()
                    width = parts(1).Trim()
                    depth = parts(2).Trim()
                End If

                ' Assign values to textboxes
                T_DIMENSIONS_LENGTH.Text = length
                T_DIMENSIONS_WIDTH.Text = width
                T_DIMENSIONS_DEPTH.Text = depth

                CB_Stone_Name.Text = "White Diamond CVD"
                T_Stones_Count.Text = "1"

            Else

                Dim IGIGemstoneReportList As List(Of IGIGemstoneReport) = JsonConvert.DeserializeObject(Of List(Of IGIGemstoneReport))(response.Content)

                Dim IGIGemstoneReport As IGIGemstoneReport = IGIGemstoneReportList(0)

                ' Replace is case-sensitive, so only the upper-case " CARATS" suffix is removed
                ' here. The lab-grown branch strips "Carat" and "Carats" instead.
                T_Carat.Text = IGIGemstoneReport.WEIGHT.ToString.Replace(" CARATS", "").Trim
                CB_Cut.Text = IGIGemstoneReport.SHAPE_AND_CUT
                ' Gemstone reports carry no cut grade, clarity, finish, fluorescence, table or
                ' depth, so these are blanked. This stops values from an earlier import from
                ' lingering.
                CB_Finish_Cut.Text = ""
                CB_Color.Text = IGIGemstoneReport.COLOR.Trim
                CB_Clarity.Text = ""
                CB_Finish_Polish.Text = ""
                CB_Finish_Symmetry.Text = ""
                CB_FL.Text = ""
                CB_LASER.Checked = False
                T_TABLE_PERCENTAGE.Text = ""
                T_TD_PERCENTAGE.Text = ""

                ' Specifically handling the case with 3 parts
                Dim measurements As String = IGIGemstoneReport.MEASUREMENTS.ToString.Replace(" mm", "")

                Dim parts() As String = measurements.Split("x")
                Dim length As String = ""
                Dim width As String = ""
                Dim depth As String = ""

                If parts.Length = 3 Then
                    length = parts(0).Trim()
                    width = parts(1).Trim()
                    depth = parts(2).Trim()
                End If

                ' Assign values to textboxes
                T_DIMENSIONS_LENGTH.Text = length
                T_DIMENSIONS_WIDTH.Text = width
                T_DIMENSIONS_DEPTH.Text = depth

                ' The stone name comes from the report's variety, whereas the lab-grown path
                ' always uses "White Diamond CVD".
                CB_Stone_Name.Text = IGIGemstoneReport.VARIETY
                T_Stones_Count.Text = "1"
            End If

        Else
            ' On failure, the error goes only to the console and the fields keep their previous
            ' values.
            Console.WriteLine("Error: " & response.ErrorMessage)
        End If

        LabelPleaseWait.Visible = False

    End Sub

    Private Sub BP_Import_GIA_Click(sender As System.Object, e As EventArgs) Handles B_Import_GIA.Click
        ' The form is cleared before the report popup opens. Receiver tells the popup which import
        ' the request is for.
        Clear_Fields()
        Frm_Popup_Stone_Report.Receiver = "GIA"
        Frm_Popup_Stone_Report.Show()
    End Sub

    Private Sub CB_Unit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Unit.SelectedIndexChanged
        CheckUnit()
    End Sub

    ''' <summary>
    ''' Sets the weight and price labels for the chosen unit. "ct" means carats and "g" means grams.
    ''' </summary>
    Public Sub CheckUnit()
        If CB_Unit.Text = "ct" Then
            L_Carat.Text = "Carat"
            L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/CT"
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/CT"
        ElseIf CB_Unit.Text = "g" Then
            L_Carat.Text = "Weight(g)"
            L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/G"
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/G"
        Else
            L_Carat.Text = "PC"
            L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT/PC"
            L_Selling_Amount_Per_Carat.Text = "SELLING AMT/PC"
        End If
    End Sub


End Class
