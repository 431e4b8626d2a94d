' Fills in the cost and selling fields of the repair order form and writes its ticket rows to a
' print table. Typing in the supplier gold weight or supplier USD boxes reruns Fill_Cost_Price,
' which turns the weight into a gold value with the rate in Frm_Main and adds the USD figure to
' give the item cost. Choosing a service type loads its price and then picks a supplier, either
' from the service mapping or from the default in Frm_Main. Print_Repair_Order clears the Z_MO
' rows for the chosen warehouse and then inserts one row per product grid line, each with its QR
' code and repair picture. KeyPress handlers limit what can be typed into the price, weight and
' search boxes.
Imports System.Data.SqlClient
Imports System.Math
Imports RestSharp
Imports System.Drawing
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports QRCoder
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Drawing.Imaging
Imports Seagull.BarTender.Print
Imports System.ComponentModel
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets through digits, backspace (8), minus (45) and dot (46), and rejects every other key by
    ''' setting e.Handled.
    ''' </summary>
    Private Sub T_Total_Selling_Price_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Total_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or (Asc(e.KeyChar) = 45) Or (Asc(e.KeyChar) = 46) Then           'code for the numbers only and delet
            ' A dot is refused once the text already has one, so "12.5" can't get a second dot.
            If e.KeyChar = "." Then                                                                                         'more logic for allowing only one dot
                If T_Total_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True

                End If
            ElseIf e.KeyChar = "-" Then
                ' A minus is refused once the text is longer than one character, or when it
                ' already holds a minus. So it is accepted on "" or on a single character like
                ' "5", but not on "12".
                If Len(T_Total_Selling_Price.Text) > 1 Then
                    e.Handled = True
                Else
                    If T_Total_Selling_Price.Text.IndexOf("-") > -1 Then
                        e.Handled = True
                    End If

                End If
            End If

        Else

            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Same digit, backspace and single-dot filter as the total price box, but with no minus key,
    ''' so the gold weight can't be typed as negative.
    ''' </summary>
    Private Sub T_Supplier_Gold_18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Supplier_Gold_18.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or (Asc(e.KeyChar) = 46) Then           'code for the numbers only and delet
            If e.KeyChar = "." Then                                                                                         'more logic for allowing only one dot
                If T_Supplier_Gold_18.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If

            End If

        Else

            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the supplier USD amount recomputes the gold value and the item cost.
    ''' </summary>
    Private Sub T_Supplier_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Supplier_USD.TextChanged
        Fill_Cost_Price()
    End Sub


    ''' <summary>
    ''' Computes Gold_Usd from the weight in T_Supplier_Gold_18 and Frm_Main.Gold_Ounce, optionally
    ''' rewrites T_Supplier_Gold_24, and sets T_Item_Cost_Price to USD plus gold, rounded to 3
    ''' places.
    ''' </summary>
    Public Sub Fill_Cost_Price()
        Dim Gold_Cost_Calculation_Type As String
        Dim Gold_Fund_Type As String
        ' Writing "0" into an empty box raises its TextChanged again and reruns this method once.
        ' The rerun finds "0" and changes nothing more, so the CDbl calls below never see an empty
        ' string.
        If T_Supplier_USD.Text = "" Then T_Supplier_USD.Text = "0"
        If T_Supplier_Gold_24.Text = "" Then T_Supplier_Gold_24.Text = "0"
        Gold_Cost_Calculation_Type = Frm_Main.Default_Stock_Type_PO_Gold
        Gold_Fund_Type = Frm_Main.Main_Gold_Fund_Type
        ' An empty fund type falls back to "995", which is the divisor in the weight conversion
        ' below.
        If Gold_Fund_Type = "" Then Gold_Fund_Type = "995"
        Try
            ' Each karat setting uses its own factor times (ounce price + 3.5) / 1000. Example for
            ' "18K" with weight 10 and Gold_Ounce 2000: 10 × 24.113065… × 2003.5 / 1000 ≈ 483.105.
            ' A setting outside these five leaves Gold_Usd at its last value.
            If Gold_Cost_Calculation_Type = "18K" Then
                Gold_Usd = T_Supplier_Gold_18.Text * 24.113065326633166 * (CDbl(Frm_Main.Gold_Ounce) + 3.5) / 1000
            ElseIf Gold_Cost_Calculation_Type = "21K" Then
                Gold_Usd = T_Supplier_Gold_18.Text * 28.131909547738694 * (CDbl(Frm_Main.Gold_Ounce) + 3.5) / 1000
            ElseIf Gold_Cost_Calculation_Type = "22K" Then
                Gold_Usd = T_Supplier_Gold_18.Text * 29.48224120603015 * (CDbl(Frm_Main.Gold_Ounce) + 3.5) / 1000
            ElseIf Gold_Cost_Calculation_Type = "14K" Then
                Gold_Usd = T_Supplier_Gold_18.Text * 18.776040201005024 * (CDbl(Frm_Main.Gold_Ounce) + 3.5) / 1000
            ElseIf Gold_Cost_Calculation_Type = "24K" Then
                Gold_Usd = T_Supplier_Gold_18.Text * 32.15043226130653 * (CDbl(Frm_Main.Gold_Ounce) + 3.5) / 1000
            End If

        Catch
            Gold_Usd = "0"
        End Try
        ' For the two business names checked here, 5 is added per unit of weight. Example: weight
        ' 10 adds 50 to the gold value.
        If T_Supplier_Gold_18.Text <> "" And (Frm_Main.Business_Name = "Northgate Boutique" Or Frm_Main.Business_Name = "Riverside Boutique") Then
            Try
                Gold_Usd = CDbl(Gold_Usd) + T_Supplier_Gold_18.Text * 5
            Catch
            End Try
        End If


        ' The 24-weight box is rewritten only when trigger_Gold_Cost isn't "1", so a flag set
        ' elsewhere can keep a typed value.
        If trigger_Gold_Cost <> "1" Then
            Try
                If Gold_Cost_Calculation_Type = "18K" Then
                    ' Example for "18K" with fund "995" and weight 10: 10 × 750 / 995 = 7.5377…,
                    ' which the rounding below makes 7.538.
                    T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 750 / Gold_Fund_Type
                ElseIf Gold_Cost_Calculation_Type = "21K" Then
                    T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 875 / Gold_Fund_Type
                ElseIf Gold_Cost_Calculation_Type = "22K" Then
                    T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 917 / Gold_Fund_Type
                ElseIf Gold_Cost_Calculation_Type = "14K" Then
                    T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 584 / Gold_Fund_Type
                ElseIf Gold_Cost_Calculation_Type = "24K" Then
                    T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 999.99 / Gold_Fund_Type
                End If
                T_Supplier_Gold_24.Text = Math.Round(CDbl(T_Supplier_Gold_24.Text), 3)

            Catch
                T_Supplier_Gold_24.Text = "0"
            End Try
        End If
        ' Example: USD 50 plus a gold value of 483.105 gives a cost of 533.105 after rounding to 3
        ' places.
        T_Item_Cost_Price.Text = CDbl(T_Supplier_USD.Text) + CDbl(Gold_Usd)
        T_Item_Cost_Price.Text = Math.Round(CDbl(T_Item_Cost_Price.Text), 3)
    End Sub
    ''' <summary>
    ''' Sets S_ID and the shown supplier name for the selected service type. Only the first
    ''' non-deleted mapping row is used when there are several.
    ''' </summary>
    Public Sub Check_Service_Supplier_Mapping()
        sql = "Select S_ID,S.Name from Setup_Repair_Services_Mapping Sp, Suppliers S 
            where Service_Type=@Service_Type and S.ID=Sp.S_ID and Sp.Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        If DT.Rows.Count > 0 Then
            S_ID = DT.Rows(0).ItemArray(0)
            T_Supplier_Name.Text = DT.Rows(0).ItemArray(1)
        Else

            Try
                ' With no mapping, the default supplier in Frm_Main is used. An empty default
                ' gives an empty S_ID and "No Supplier".
                If Frm_Main.Repair_Order_Default_S_ID <> "" Then
                    Repairs_Default_S_ID = Frm_Main.Repair_Order_Default_S_ID


                    sql = "Select Name from Suppliers where id=@id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = Repairs_Default_S_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim O As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(O)
                    con.Close()
                    ' When the default supplier id has no row, this throws, and the Catch clears
                    ' S_ID and the supplier name.
                    Repairs_Default_Supplier_Name = O.Rows(0).ItemArray(0)
                    S_ID = Repairs_Default_S_ID
                    T_Supplier_Name.Text = Repairs_Default_Supplier_Name
                Else
                    S_ID = ""
                    T_Supplier_Name.Text = "No Supplier"
                End If
            Catch
                S_ID = ""
                T_Supplier_Name.Text = "No Supplier"
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads the price for the chosen service type into a hidden grid and takes its first cell as
    ''' the selling price.
    ''' </summary>
    Private Sub CB_Type_Of_Service_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Type_Of_Service.SelectedIndexChanged


        sql = " Select Price FROM Setup_Type_Service where
        Type_Service =@Type_Service "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Type_Service", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Temp.DataSource = DT

        ' When no price row exists, reading cell (0,0) throws and the price becomes "0".
        Try
            T_Item_Selling_Price_USD.Text = DG_Temp.Item(0, 0).Value.ToString

        Catch
            T_Item_Selling_Price_USD.Text = "0"
        End Try
        ' Override_Supplier_Mapping set to "1" keeps the supplier already on the form instead of
        ' remapping it.
        If Override_Supplier_Mapping <> "1" Then Check_Service_Supplier_Mapping()
    End Sub

    ''' <summary>
    ''' Rebuilds this warehouse's ticket rows in Z_MO. Rows from other warehouses stay, and each
    ''' grid line becomes one row carrying the order-level fields as well.
    ''' </summary>
    Public Sub Print_Repair_Order()
        ' The delete comes first, so a reprint for the same warehouse replaces its rows instead of
        ' adding to them.
        sql = " Delete  Z_MO where warehouse =@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'ClientID Barcode

        C_ID_BC = "*" & 100000 & Client_Id & "*"

        'Service Order ID Barcode
        SO_ID_BC = "*" & "R" & P_ID & "*"
        ' Empty totals count as 0. Example: total 300 with deposit 100 gives Remaining 200, and
        ' the same value goes into every row.
        If T_Deposit.Text = "" Then T_Deposit.Text = "0"
        If T_Total_TTC.Text = "" Then T_Total_TTC.Text = "0"
        Remaining = CDbl(T_Total_TTC.Text) - CDbl(T_Deposit.Text)
        ' One exception anywhere in the loop ends it and shows its message. Rows already inserted
        ' for earlier lines stay in Z_MO.
        Try
            Dim INCH_SUP As Integer = 0
            ' Rows are inserted from index 0 until the counter reaches RowCount - 1, so the last
            ' grid row is never inserted.
            Do
                ' The @TYPE column is filled from the grid's Estimated_Selling_Price cell, not
                ' from the service type, which goes into @Service_Type.
                Dim Type As String = DG_Product_Details.Item("Estimated_Selling_Price", INCH_SUP).Value.ToString
                Dim Serial_Number As String = DG_Product_Details.Item("Serial_Number", INCH_SUP).Value.ToString

                sql = "insert into  Z_MO ( Reference,Instagram,Remaining,Deposit,Delivery_Date, Order_Remarks, Job_Description, Service_Type,Warehouse,User_name,Weight,Serial_Number,Ref_Number,Entry_Date, C_ID, Name, R_ID,  Mobile, Address, Product, Description, TYPE, Total_Price,Image_QR_Code,Price,Balance_After,Balance_After_Gold,Repair_Image,Resource)
                    Values ( @Reference,@Instagram,@Remaining,@Deposit,@Delivery_Date, @Order_Remarks, @Job_Description, @Service_Type,@Warehouse,@User_name,@Weight,@Serial_Number,@Ref_Number,@Entry_Date, @C_ID, @Name, @R_ID,  @Mobile, @Address, @Product, @Description, @TYPE, @Total_Price,@Image_QR_Code,@Price,@Balance_After,@Balance_After_Gold,@Repair_Image,@Resource
                    )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@User_name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = DG_Product_Details.Item("Weight_Before", INCH_SUP).Value.ToString

                cmd.Parameters.Add("@Serial_Number", SqlDbType.NVarChar).Value = Serial_Number
                ' The reference is the order ID and the typed reference joined by a dash, e.g.
                ' P_ID 15 and "A7" give "15-A7".
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = P_ID & "-" & T_Ref_Number.Text
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID_BC
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = SO_ID_BC

                cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
                cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
                cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Product_Details.Item("Charge", INCH_SUP).Value.ToString
                cmd.Parameters.Add("@Product", SqlDbType.NVarChar).Value = DG_Product_Details.Item("Product", INCH_SUP).Value.ToString
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Product_Details.Item("Description", INCH_SUP).Value.ToString
                cmd.Parameters.Add("@TYPE", SqlDbType.NVarChar).Value = Type
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = T_Total_Selling_Price.Text

                cmd.Parameters.Add("@Job_Description", SqlDbType.NVarChar).Value = T_Job_Description.Text
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
                cmd.Parameters.Add("@Balance_After_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold

                cmd.Parameters.Add("@Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
                cmd.Parameters.Add("@Instagram", SqlDbType.NVarChar).Value = Instagram
                cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = Reference
                cmd.Parameters.Add("@Deposit", SqlDbType.NVarChar).Value = T_Deposit.Text
                cmd.Parameters.Add("@Remaining", SqlDbType.NVarChar).Value = Remaining

                cmd.Parameters.Add("@Order_Remarks", SqlDbType.NVarChar).Value = T_ORDER_REMARKS.Text
                cmd.Parameters.Add("@Service_Type", SqlDbType.NVarChar).Value = DG_Product_Details.Item("Type_Service", INCH_SUP).Value.ToString
                cmd.Parameters.Add("@Resource", SqlDbType.NVarChar).Value = CB_Resource.Text

                ' The QR code encodes MyURLLINK at error-correction level Q with 20 pixels per
                ' module and is stored as JPEG bytes. If it fails, the stream stays empty and an
                ' empty byte array is stored.
                Dim QR_Code_Image As MemoryStream
                QR_Code_Image = New MemoryStream
                Try
                    Dim qrGenerator As New QRCodeGenerator()
                    Dim qrCodeData As QRCodeData = qrGenerator.CreateQrCode(MyURLLINK, QRCodeGenerator.ECCLevel.Q)
                    Dim qrCode As New QRCode(qrCodeData)
                    Dim qrCodeImage As Bitmap = qrCode.GetGraphic(20)
                    qrCodeImage.Save(QR_Code_Image, Imaging.ImageFormat.Jpeg)
                    qrCodeImage.Dispose()
                Catch
                End Try
                Dim Image_Repair As MemoryStream
                Image_Repair = New MemoryStream

                ' The gallery picture is copied and then resized, with compression when
                ' Frm_Main.Compress_Images is "1". A missing picture makes the Bitmap constructor
                ' throw.
                Try
                    Dim Grb As New Bitmap(PB_Gallery1.BackgroundImage)

                    Dim resizedImage As Image
                    If Frm_Main.Compress_Images.Trim <> "1" Then
                        resizedImage = Cls_Other_Functions.ResizeAndPadImage(Grb, 1.0)
                    Else
                        resizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(Grb, 1.0, 500)

                    End If
                    resizedImage.Save(Image_Repair, Imaging.ImageFormat.Jpeg)
                    resizedImage.Dispose()
                    Grb.Dispose()
                Catch
                    ' When the picture can't be used, a white 100×100 JPEG is stored, so
                    ' @Repair_Image always gets image bytes.
                    Dim emptyBitmap As Bitmap = New Bitmap(100, 100)
                    Using g As Graphics = Graphics.FromImage(emptyBitmap)
                        g.Clear(Color.White) ' You can change the clear color as needed
                    End Using
                    emptyBitmap.Save(Image_Repair, Imaging.ImageFormat.Jpeg)
                End Try
                cmd.Parameters.Add("@Repair_Image", SqlDbType.Image).Value = Image_Repair.ToArray()
                cmd.Parameters.Add("@Image_QR_Code", SqlDbType.Image).Value = QR_Code_Image.ToArray()

                ' The connection is opened and closed around each insert. If an insert fails, the
                ' outer Catch closes a connection left open.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                INCH_SUP = INCH_SUP + 1
            Loop Until INCH_SUP = DG_Product_Details.RowCount - 1
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox("The repair order ticket could not be fully prepared: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Editing the gold weight recomputes the gold value, the 24 weight and the cost, just as the
    ''' USD box does.
    ''' </summary>
    Private Sub T_Supplier_Gold_18_TextChanged(sender As Object, e As EventArgs) Handles T_Supplier_Gold_18.TextChanged
        Fill_Cost_Price()
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe (39) in the search box. Enter starts the search with no sender or
    ''' event arguments.
    ''' </summary>
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Same apostrophe filter and Enter-to-search behaviour as the name/mobile search box.
    ''' </summary>
    Private Sub T_MO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_ID_Filter.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Digits, backspace and a single dot only. A minus can't be typed here, unlike in the total
    ''' selling price box.
    ''' </summary>
    Private Sub T_Item_Selling_Price_USD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Item_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or (Asc(e.KeyChar) = 46) Then           'code for the numbers only and delet
            If e.KeyChar = "." Then                                                                                         'more logic for allowing only one dot
                If T_Item_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If

            End If

        Else

            e.Handled = True
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Browse.Click
        ' The filter allows any file. A file that isn't an image fails to load, the error is
        ' swallowed, and the current picture stays.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        Try


            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' A cancelled dialog leaves FileName empty, so FromFile throws and the current picture
            ' is kept. The picture is a copy, so the file is not kept locked.
            PB_Gallery1.BackgroundImage = Load_Image_Copy(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch
        End Try
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set before Show so that the capture form has it when it opens.
        Frm_Capture_Image.Receiver = "Repair Order"
        Frm_Capture_Image.Show()
    End Sub


    ''' <summary>
    ''' Closes the form with no save or prompt of its own.
    ''' </summary>
    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

End Class
