' Shows a receipt voucher in a Crystal Reports viewer and exports it to PDF so it can be emailed
' or saved to the invoice folder. On load, the voucher's header and detail rows for
' Frm_Main.Counter are read into a DataView, which is bound to one of several report objects
' chosen from the currency settings and business name in Frm_Main. Export_RV repeats the same
' choice to write the PDF and leaves its path in file_name_dir. The email and folder buttons call
' Export_RV first and stop when that path is Nothing. The three selection chains must test the
' same conditions in the same order, or a report that never received the DataView would be
' exported.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Public Class Frm_Print_RV_A4
    ''' <summary>
    ''' The view over the "RV" table filled in Load, which is handed to whichever report object is
    ''' chosen.
    ''' </summary>
    Private objDataView As DataView
    ''' <summary>
    ''' Every report object is created with the form, but only the one picked in Load gets
    ''' SetDataSource, so Export_RV must pick that same one.
    ''' </summary>
    Dim objXrpFilter As New CR_RV_A4
    Dim objXrpFilter_Gold As New CR_RV_GOLD_A4
    Dim objXrpFilter_EGP_NorriLix As New CR_Client_Receipt_Voucher_Carats
    Dim objXrpFilter_EGP As New CR_RV_A4_EGP
    Dim objXrpFilter_IDR As New CR_RV_A4_IDR
    Dim objXrpFilter_CLP As New CR_RV_A4_CLP
    Dim objXrpFilter_USD As New CR_RV_A4_USD
    Dim objXrpFilter_R As New CR_RV_A4_R
    Dim objXrpFilter_QR As New CR_RV_A4_QR
    Dim objXrpFilter_ZK As New CR_RV_A4_ZK
    Dim objXrpFilter_CAD As New CR_RV_A4_CAD
    Dim objXrpFilter_AUD As New CR_RV_A4_AUD
    ''' <summary>
    ''' Opened implicitly by the adapter's Fill in Load and not used elsewhere in the form.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Recipient address passed to Fn_Send_Email, so it must be set before the email button is
    ''' clicked.
    ''' </summary>
    Public Email As String
    Public receiver As String
    ''' <summary>
    ''' Full path of the last exported PDF, or Nothing after a failed export, and only Export_RV
    ''' assigns it.
    ''' </summary>
    Dim file_name_dir As String

    Private Sub Frm_Print_RV_A4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' AppSettings.Get(0) takes the value of the first appSettings entry whatever its key, so
        ' reordering the config entries changes the database used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim cmd As New SqlDataAdapter
        Dim cmd_counter As New SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con

        cmd.SelectCommand.CommandText =
                "SELECT Z_Receipt_Manager.Entry_Date, Z_Receipt_Manager.Value_Date,  Z_Receipt_Manager.RV_id, Z_Receipt_Manager.Total_USD, Z_Receipt_Manager.Total_Gold,  
                  Z_Receipt_Manager.C_ID, Z_Receipt_Manager.Name, Z_Receipt_Manager.Invoice_txt, Z_Receipt_Manager.Phone, Z_Receipt_Manager.Address, Z_Receipt_Manager.Balance_USD, 
                  Z_Receipt_Manager.balance_Gold, Z_Receipt_Details_Manager.Amount_Gold, Z_Receipt_Details_Manager.Amount_USD, Z_Receipt_Details_Manager.Amount_LBP, 
                  Z_Receipt_Details_Manager.Rate, Z_Receipt_Details_Manager.Total_Amount, Z_Receipt_Details_Manager.Payment_Type, Z_Receipt_Details_Manager.Bank, Z_Receipt_Details_Manager.Cheque_Number, 
                  Z_Receipt_Details_Manager.Cash_Date, Z_Receipt_Details_Manager.Credit_Card_Type, Z_Receipt_Details_Manager.Account, Display.Logo_Small, Display.Logo_Big, Display.Line1, Display.Line2, Display.Line3, 
                  Display.Consignment_Line1, Display.Consignment_Line2, Z_Receipt_Manager.Remarks, Z_Receipt_Manager.Employee
                FROM Z_Receipt_Manager,Z_Receipt_Details_Manager ,Display
                    Where Z_Receipt_Manager.Counter=@Counter 
                    and Z_Receipt_Details_Manager.Counter=@Counter 
                    "
        ' Both manager tables are filtered by the same Counter value, so Frm_Main.Counter must
        ' identify the voucher before this form loads.
        cmd.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        Dim dstt As New DataSet3
        ' Fill writes into the "RV" table of the typed DataSet3, and the report layouts read their
        ' fields from it through objDataView.
        cmd.Fill(dstt, "RV")
        objDataView = New DataView(dstt.Tables("RV"))

        ' The first matching test wins: the USD/LBP dual-currency setup, then the business name,
        ' then the main currency label. For example, feature "1" with main "USD" and secondary
        ' "EUR" fails here and reaches the plain USD branch unless the business name matches.
        If Frm_Main.Secondary_Currency_Feature = "1" And Frm_Main.Main_Currency_Label = "USD" And Frm_Main.Secondary_Currency_Label = "LBP" Then

            ' Client995 equal to 1 selects the gold layout. Any other value uses the default A4
            ' layout.
            If Frm_Main.Client995 = 1 Then
                objXrpFilter_Gold.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter_Gold
            Else
                objXrpFilter.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter
            End If

        ElseIf Frm_Main.Business_Name = "Example Boutique" Then
            ' A fixed business name overrides every currency label, but only when the USD/LBP
            ' dual-currency test above failed.
            objXrpFilter_EGP_NorriLix.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_EGP_NorriLix


        ElseIf Frm_Main.Main_Currency_Label = "USD" Then
            objXrpFilter_USD.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_USD

        ElseIf Frm_Main.Main_Currency_Label = "QR" Then
            objXrpFilter_QR.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_QR
        ElseIf Frm_Main.Main_Currency_Label = "CAD" Then
            objXrpFilter_CAD.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_CAD
        ElseIf Frm_Main.Main_Currency_Label = "R" Then
            objXrpFilter_R.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_R
        ElseIf Frm_Main.Main_Currency_Label = "ZK" Then
            objXrpFilter_ZK.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_ZK
        ElseIf Frm_Main.Main_Currency_Label = "EGP" Then
            objXrpFilter_EGP.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_EGP
        ElseIf Frm_Main.Main_Currency_Label = "IDR" Then
            objXrpFilter_IDR.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_IDR

        ElseIf Frm_Main.Main_Currency_Label = "CLP" Then
            objXrpFilter_CLP.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_CLP

        ElseIf Frm_Main.Main_Currency_Label = "AUD" Then
            objXrpFilter_AUD.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_AUD

        Else
            ' Any currency label not listed falls back to the same default layout as the non-gold
            ' dual-currency case.
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        Dim logReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' RefreshReport makes the viewer render the report source that was just bound to the
        ' DataView.
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

        logReportDoc.Close()
        logReportDoc.Dispose()


    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        ' Export_RV sets file_name_dir to the new PDF path, or to Nothing when the export reported
        ' an error, in which case no email is sent.
        Export_RV()
        If file_name_dir Is Nothing Then Exit Sub
        Try
            ' The subject and body are built from Frm_Main's software and business names, and the
            ' body ends with a fixed signature line.
            Dim subject As String = Frm_Main.Soft_Name & " - Receipt Voucher"
            Dim body As String = "Dear Client," & vbCrLf & vbCrLf &
                      "Attached you may find your Receipt Voucher in PDF format." & vbCrLf & vbCrLf &
                      "Best Regards," & vbCrLf & vbCrLf &
                      Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf &
                      "       Powered by BrimeLia www.vendor.example +15555550100"
            ' The PDF path is sent as the attachment. Any exception from sending shows one generic
            ' localized message instead of the exception text.
            C_Send_Email.Fn_Send_Email("1", subject, body, file_name_dir, Email)
        Catch
            Cls_Other_Functions.LocalizedMsgBox("Something went wrong; email not sent")
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_RV()
        ' Opens the invoice folder in the shell, only when the export succeeded.
        If file_name_dir Is Nothing Then Exit Sub
        ' Passing a folder path to Process.Start opens the folder in the shell's file browser, not
        ' the PDF itself.
        Process.Start(Frm_Main.Invoice_Directory)

    End Sub
    ''' <summary>
    ''' Writes the currently selected report to a new PDF and leaves its path in file_name_dir, or
    ''' Nothing if the export threw.
    ''' </summary>
    Sub Export_RV()
        ' The file name is appended directly, so Invoice_Directory must end with a path separator;
        ' "D:\Inv" would give "D:\InvReceipt_….pdf" in the parent folder.
        file_name_dir = Frm_Main.Invoice_Directory
        ' The directory is created outside the Try, so a failure here reaches the caller without
        ' clearing file_name_dir.
        If Not System.IO.Directory.Exists(file_name_dir) Then
            'Create directory
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' The name uses 14 digits from year down to second, so two exports in the same second get
        ' the same file name.
        file_name_dir += "Receipt_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"
        Try
            Dim objExportOptions As ExportOptions
            Dim objDiskOpt As New DiskFileDestinationOptions()
            Dim objFormatOpt As New PdfRtfWordFormatOptions()
            objDiskOpt.DiskFileName = file_name_dir

            ' Mirrors Load's selection so the PDF settings go to the report that actually holds
            ' the voucher data.
            If Frm_Main.Secondary_Currency_Feature = "1" And Frm_Main.Main_Currency_Label = "USD" And Frm_Main.Secondary_Currency_Label = "LBP" Then
                If Frm_Main.Client995 = 1 Then
                    objExportOptions = objXrpFilter_Gold.ExportOptions
                Else
                    objExportOptions = objXrpFilter.ExportOptions
                End If
            ElseIf Frm_Main.Business_Name = "Example Boutique" Then
                objExportOptions = objXrpFilter_EGP_NorriLix.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "USD" Then
                objExportOptions = objXrpFilter_USD.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                objExportOptions = objXrpFilter_QR.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "CAD" Then
                objExportOptions = objXrpFilter_CAD.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "R" Then
                objExportOptions = objXrpFilter_R.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "ZK" Then
                objExportOptions = objXrpFilter_ZK.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "EGP" Then
                objExportOptions = objXrpFilter_EGP.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "IDR" Then
                objExportOptions = objXrpFilter_IDR.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "CLP" Then
                objExportOptions = objXrpFilter_CLP.ExportOptions
            ElseIf Frm_Main.Main_Currency_Label = "AUD" Then
                objExportOptions = objXrpFilter_AUD.ExportOptions
            Else
                objExportOptions = objXrpFilter.ExportOptions
            End If
            ' The PDF format and disk destination are set on the options chosen above, and
            ' objDiskOpt carries the file path built earlier.
            With objExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = objDiskOpt
                .FormatOptions = objFormatOpt
            End With
            ' A third copy of the same chain calls Export on the report whose options were just
            ' configured, which writes the file.
            If Frm_Main.Secondary_Currency_Feature = "1" And Frm_Main.Main_Currency_Label = "USD" And Frm_Main.Secondary_Currency_Label = "LBP" Then
                If Frm_Main.Client995 = 1 Then
                    objXrpFilter_Gold.Export()
                Else
                    objXrpFilter.Export()
                End If
            ElseIf Frm_Main.Business_Name = "Example Boutique" Then
                objXrpFilter_EGP_NorriLix.Export()
            ElseIf Frm_Main.Main_Currency_Label = "USD" Then
                objXrpFilter_USD.Export()
            ElseIf Frm_Main.Main_Currency_Label = "QR" Then
                objXrpFilter_QR.Export()
            ElseIf Frm_Main.Main_Currency_Label = "CAD" Then
                objXrpFilter_CAD.Export()
            ElseIf Frm_Main.Main_Currency_Label = "R" Then
                objXrpFilter_R.Export()
            ElseIf Frm_Main.Main_Currency_Label = "ZK" Then
                objXrpFilter_ZK.Export()
            ElseIf Frm_Main.Main_Currency_Label = "EGP" Then
                objXrpFilter_EGP.Export()
            ElseIf Frm_Main.Main_Currency_Label = "IDR" Then
                objXrpFilter_IDR.Export()
            ElseIf Frm_Main.Main_Currency_Label = "CLP" Then
                objXrpFilter_CLP.Export()
            ElseIf Frm_Main.Main_Currency_Label = "AUD" Then
                objXrpFilter_AUD.Export()
            Else
                objXrpFilter.Export()
            End If

        Catch ess As Exception

            ' Errors are shown with full exception text and file_name_dir is cleared, so callers
            ' can tell the export failed.
            file_name_dir = Nothing
            Cls_Other_Functions.LocalizedMsgBox(ess.ToString)
        End Try
    End Sub
End Class
