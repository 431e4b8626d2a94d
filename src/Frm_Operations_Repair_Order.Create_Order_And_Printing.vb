' Runs the repair-order screen's order and printing work: creating the order, editing its item
' lines, printing labels and order sheets, sending creation notices, and handing client data to
' the sales-order and receipt forms. Creating the order inserts a product row inside a transaction
' and stores the new identity in P_ID, which the label and order-sheet printers later write out.
' The label and order-sheet paths each clear a staging table (Z_Barcode by Frm_Main.Counter, Z_MO
' by warehouse) before inserting one fresh row and opening the print form. All methods share the
' form-level con, cmd, adp and sql fields, so each one opens and closes the connection itself
' before the next runs.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports System.Data
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports Microsoft.Web.WebView2.Core
Imports System.Web

Imports System.Drawing.Imaging


Partial Public Class Frm_Operations_Repair_Order
    Inherits Form

    ''' <summary>
    ''' Copies the client identified by Client_Id into the default Frm_Operations_Sales_Order
    ''' instance and shows it. Every value is read by column position from row 0 of DG_Temp, so a
    ''' Client_Id with no matching client leaves no row to read.
    ''' </summary>
    Sub Open_New_Sales_Order()
        ' Column order is relied on: 0 id, 1 Name, 2 Account_Balance, 3 Mobile, 4 Email, 5
        ' Address, 6 Fidelity_Discount, 7 Town, 8 State, 9 PostCode, 10 Country.
        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount, 
                Town, State, PostCode,Country 
                from clients where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id & ""
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        ' The single client row is read back through the grid, whose columns follow the SELECT
        ' order above.
        DG_Temp.DataSource = dt3
        Dim S_C_Discount As String = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
        Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
        Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
        Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString
        Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.CB_Warehouse.Text = CB_Warehouse.Text
        ' With Main_Currency_Label "USD" and a balance of 150, the label reads "Balance USD 150".
        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Temp.Item(2, 0).Value.ToString
        ' The address grows line by line: Town, State and PostCode are each appended on a new line
        ' only when not blank. For Address "12 Main St", Town "Springfield", a blank State and
        ' PostCode "1000", the result has three lines.
        If DG_Temp.Item(7, 0).Value.ToString.Trim = "" Then
        Else
            Frm_Operations_Sales_Order.Address += vbNewLine & DG_Temp.Item(7, 0).Value.ToString
        End If
        If DG_Temp.Item(8, 0).Value.ToString.Trim = "" Then
        Else
            Frm_Operations_Sales_Order.Address += vbNewLine & DG_Temp.Item(8, 0).Value.ToString
        End If
        ' The source is copied only when one is chosen here, so a blank box leaves the sales
        ' form's own value in place.
        If CB_Source.Text = "" Then
        Else
            Frm_Operations_Sales_Order.CB_Source.Text = CB_Source.Text
        End If
        If DG_Temp.Item(9, 0).Value.ToString.Trim = "" Then
        Else
            Frm_Operations_Sales_Order.Address += vbNewLine & DG_Temp.Item(9, 0).Value.ToString
        End If
        Frm_Operations_Sales_Order.Country = DG_Temp.Item(10, 0).Value.ToString
        ' Falls back to the main form's default warehouse when neither form supplied one.
        If Frm_Operations_Sales_Order.CB_Warehouse.Text = "" Then
            Frm_Operations_Sales_Order.CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        End If
        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
        Frm_Operations_Sales_Order.Show()
    End Sub

    Private Sub TP_Summary_Click(sender As Object, e As EventArgs) Handles TP_Summary.Click

    End Sub

    Private Sub T_Scan_Serial_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Scan_Serial_Number.TextChanged

    End Sub

    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Leaves the item-details view and returns to the pending list. TP_Summary is added back
    ''' before TP_Details is removed, so the tab control keeps a page throughout the switch.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product_Details.Visible = False
        P_Product.Visible = False
        B_Create_Product.Enabled = False
        B_Create_Product.Visible = True
        TC_Production.Controls.Add(TP_Summary)
        TP_Summary.Show()
        Load_Pending_Products()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
        T_MO_ID_Filter.Focus()
        ' Calls the online-status handler directly with Nothing for sender and event args, so that
        ' handler must not use either.
        B_Update_Status_Online_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Clicking the reception tab reruns the refresh button's handler, with Nothing for sender and
    ''' event args.
    ''' </summary>
    Private Sub TP_Reception_Click(sender As Object, e As EventArgs) Handles TP_Reception.Click
        B_Refresh_Click(Nothing, Nothing)
    End Sub

    Private Sub T_SCAN_BARCODE_TextChanged(sender As Object, e As EventArgs) Handles T_SCAN_BARCODE.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the stock-import popup for the detail row at SelectRow, set up according to its
    ''' Type_Service. "Import Gold" labels the amount as Weight and hides the quantity fields,
    ''' "Import Gems" labels it as Carat, and any other service type opens nothing.
    ''' </summary>
    Private Sub B_Import_Stock_Click(sender As Object, e As EventArgs) Handles B_Import_Stock.Click

        If DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString = "Import Gold" Then
            Frm_Popup_Import_Stock.PD_ID = PD_ID
            Frm_Popup_Import_Stock.Receiver = "Gold"
            Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
            Frm_Popup_Import_Stock.L_QTY.Visible = False
            Frm_Popup_Import_Stock.T_QTY.Visible = False
            Frm_Popup_Import_Stock.Show()
        ElseIf DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString = "Import Gems" Then
            Frm_Popup_Import_Stock.PD_ID = PD_ID
            Frm_Popup_Import_Stock.Receiver = "Gems"
            Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
            Frm_Popup_Import_Stock.Show()
        End If
    End Sub

    Private Sub TP_Details_Click(sender As Object, e As EventArgs) Handles TP_Details.Click

    End Sub

    Private Sub T_MO_ID_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_MO_ID_Filter.TextChanged

    End Sub

    Private Sub T_MO_REF_NUMBER_TextChanged(sender As Object, e As EventArgs) Handles T_MO_REF_NUMBER.TextChanged

    End Sub

    ''' <summary>
    ''' Writes one label row to Z_Barcode for this workstation's Frm_Main.Counter, then starts the
    ''' print monitor. The Line1 to Line7 and Description fields must already be filled, as
    ''' B_Print_Barcode_Click does.
    ''' </summary>
    Sub Print_Barcode()

        ' Deleting first leaves only the new row for this counter, so an earlier label is not
        ' printed again.
        sql = "Delete  Z_Barcode where Counter = @Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter & ""
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "insert into Z_Barcode (External_Ref_Number,Counter,Barcode,Description,Line1,Line2,Line3,Line4,Line5,Line6,Line7) values ( @External_Ref_Number,@Counter ,@Barcode,@Description,@Line1,@Line2,@Line3,
                                    @Line4,@Line5,@Line6,@Line7 )"
        cmd = New SqlCommand(sql, con)
        ' The order's identity P_ID goes into External_Ref_Number, and the visible reference
        ' number becomes the barcode value.
        cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = P_ID & ""
        cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter & ""
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_Ref_Number.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = Description & ""
        cmd.Parameters.Add("@Line1", SqlDbType.NVarChar).Value = Line1 & ""
        cmd.Parameters.Add("@Line2", SqlDbType.NVarChar).Value = Line2 & ""
        cmd.Parameters.Add("@Line3", SqlDbType.NVarChar).Value = Line3 & ""
        cmd.Parameters.Add("@Line4", SqlDbType.NVarChar).Value = Line4 & ""
        cmd.Parameters.Add("@Line5", SqlDbType.NVarChar).Value = Line5 & ""
        cmd.Parameters.Add("@Line6", SqlDbType.NVarChar).Value = Line6 & ""
        cmd.Parameters.Add("@Line7", SqlDbType.NVarChar).Value = Line7 & ""
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Receiver is set before Show, and Show followed at once by Hide loads the monitor form
        ' without leaving it on screen.
        PrintJobStatusMonitor.Receiver = "Repairs"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub
    Private Sub P_Product_Paint(sender As Object, e As PaintEventArgs) Handles P_Product.Paint

    End Sub

    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click

    End Sub
    ''' <summary>
    ''' Fills the label lines from the client name and the detail row at SelectRow, then prints.
    ''' Line1 is the client, Line2 the supplier name, Line3 the service type, Line4 the product,
    ''' Line5 the start date, Line6 the weight before and Line7 the serial number.
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles BP_Print_Barcode.Click
        sql = " select p.ID,S.Name, Type_Service, Start_Date, Weight_Before, Status,
            Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,p.S_ID,Item_Selling_Price as [Charge],
            Product,Description,p.Estimated_Selling_Price,p.Deposit,p.Serial_Number from Product_Details P, Suppliers S where s.id=p.S_ID and P_ID='" & P_ID & "' and p.delete_Flag='0' order by p.id asc"


        Line1 = T_Client_Name.Text
        Line2 = DG_Product_Details.Item("Name", SelectRow).Value.ToString
        Line3 = DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString
        Line4 = DG_Product_Details.Item("Product", SelectRow).Value.ToString
        Line5 = DG_Product_Details.Item("Start_Date", SelectRow).Value.ToString
        Line6 = DG_Product_Details.Item("Weight_Before", SelectRow).Value.ToString
        Line7 = DG_Product_Details.Item("Serial_Number", SelectRow).Value.ToString
        Description = DG_Product_Details.Item("Description", SelectRow).Value.ToString


        Print_Barcode()


    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub

    ''' <summary>
    ''' Saves edits to the detail line PD_ID after a chain of checks, where only the first failing
    ''' check shows a message. The product check passes if either product box has text. Serial
    ''' number is required only when Frm_Main.Repair_Serial_Mandatory is "1" after trimming.
    ''' </summary>
    Private Sub B_Update_Product_Click(sender As Object, e As EventArgs) Handles B_Update_Product.Click
        If S_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Type_Of_Service.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Product.Text = "" And CB_Product_Name.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf Frm_Main.Repair_Serial_Mandatory.Trim = "1" And T_Serial_Number.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Serial Number is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "update Product_Details set Type_Service=@Type_Service, 
                Start_Date =@Start_Date,
                Description =@Description,Product=@Product, 
                Weight_Before=@Weight_Before, 
                Serial_Number=@Serial_Number where id=@ID
      
      "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Type_Service", SqlDbType.NVarChar).Value = CB_Type_Of_Service.Text
            ' The start date is stored as the picker's display text, so its stored format follows
            ' the control's format setting.
            cmd.Parameters.Add("@Start_Date", SqlDbType.NVarChar).Value = DTP_Start_Date.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
            cmd.Parameters.Add("@Product", SqlDbType.NVarChar).Value = CB_Product.Text
            cmd.Parameters.Add("@Weight_Before", SqlDbType.NVarChar).Value = T_Weight_Before.Text
            cmd.Parameters.Add("@Serial_Number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = PD_ID & ""
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Updated Successfully!")
            ' Reloads the detail grid so it shows the saved values.
            Load_Product_Details()
        End If
    End Sub

    ''' <summary>
    ''' Each checked channel (SMS, WhatsApp, email) gets its own message built the same way in the
    ''' shared SMS_BODY field, which each send method then reads. If both templates are blank the
    ''' body is blank. Otherwise category "Repair Order" picks the repair template and any other
    ''' category picks the special-order one. So a blank repair template with category "Repair
    ''' Order" still yields a blank body, even when the special template is set.
    ''' </summary>
    Private Sub B_Send_Message_Creation_Click(sender As Object, e As EventArgs) Handles B_Send_Message_Creation.Click
        If CB_Send_SMS_Creation.Checked Then
            If Frm_Main.Special_Order_Creation_Notification_Template = "" And Frm_Main.Repair_Order_Creation_Notification_Template = "" Then
                SMS_BODY = ""
            ElseIf CB_Category.Text = "Repair Order" Then
                SMS_BODY = Frm_Main.Repair_Order_Creation_Notification_Template
            Else
                SMS_BODY = Frm_Main.Special_Order_Creation_Notification_Template
            End If
            ' Replace marks every exact-case "Reference Number" in the template. With reference
            ' 1025, "Your Reference Number" becomes "Your Reference Number: 1025".
            SMS_BODY = Replace(SMS_BODY, "Reference Number", "Reference Number: " & T_Ref_Number.Text)
            Send_SMS_To_Client()
        End If
        If CB_Send_Whatsapp_Creation.Checked Then
            If Frm_Main.Special_Order_Creation_Notification_Template = "" And Frm_Main.Repair_Order_Creation_Notification_Template = "" Then
                SMS_BODY = ""
            ElseIf CB_Category.Text = "Repair Order" Then
                SMS_BODY = Frm_Main.Repair_Order_Creation_Notification_Template
            Else
                SMS_BODY = Frm_Main.Special_Order_Creation_Notification_Template
            End If
            SMS_BODY = Replace(SMS_BODY, "Reference Number", "Reference Number: " & T_Ref_Number.Text)
            Send_Whatsapp_To_Client()
        End If

        If CB_Send_EMAIL_Creation.Checked Then
            If Frm_Main.Special_Order_Creation_Notification_Template = "" And Frm_Main.Repair_Order_Creation_Notification_Template = "" Then
                SMS_BODY = ""
            ElseIf CB_Category.Text = "Repair Order" Then
                SMS_BODY = Frm_Main.Repair_Order_Creation_Notification_Template
            Else
                SMS_BODY = Frm_Main.Special_Order_Creation_Notification_Template
            End If
            SMS_BODY = Replace(SMS_BODY, "Reference Number", "Reference Number: " & T_Ref_Number.Text)


            Send_Email_To_Client()
        End If
    End Sub

    ''' <summary>
    ''' Opens a client receipt voucher prefilled with the client's current balance, which is used
    ''' both as the balance before and as the account amount. A client row for Client_Id is
    ''' required, since row 0 of DG_Temp is read.
    ''' </summary>
    Private Sub Button6_Click_2(sender As Object, e As EventArgs) Handles Button6.Click
        If Client_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "Select Account_Balance from clients where id =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id & ""
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Balance_After = DG_Temp.Item(0, 0).Value.ToString
            ' The remark comes from the first detail row, not SelectRow. When the grid has no
            ' rows, the exception is caught and the remark is left blank.
            Try
                Remark = DG_Product_Details.Item("Product", 0).Value.ToString & " - " & DG_Product_Details.Item("Description", 0).Value.ToString
            Catch
                Remark = ""
            End Try
            Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = Client_Id
            Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text
            Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Balance_After
            Frm_Accounts_Client_Receipt_Voucher.T_Remarks.Text = Remark
            Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
            Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
            Frm_Accounts_Client_Receipt_Voucher.Address = Address
            Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
            Frm_Accounts_Client_Receipt_Voucher.Show()
        End If
    End Sub

    ''' <summary>
    ''' Prints the order sheet. It replaces this warehouse's Z_MO row with one built from the form
    ''' and the item photo, then opens Frm_Print_MO.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        sql = " Delete  Z_MO where warehouse =@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Blank charge or weight become "0", and this is written back into the text boxes
        ' themselves.
        If T_Job_Charge.Text = "" Then
            T_Job_Charge.Text = "0"
        End If
        If T_Weight.Text = "" Then
            T_Weight.Text = "0"
        End If
        sql = "insert into  Z_MO ( Product_Name,Product_Weight,Job_Description, Job_Charge, External_Ref_number, Category,
Warehouse,User_name,Ref_Number,Entry_Date, Name, Mobile, Address, Repair_Image)
                    Values ( @Product_Name,@Product_Weight,@Job_Description, @Job_Charge, @External_Ref_number, @Category,
@Warehouse,@User_name,@Ref_Number,@Entry_Date, @Name, @Mobile, @Address, @Repair_Image
                    )"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@User_name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
        ' Joins the order identity and visible reference with a dash: P_ID 42 and reference "1005"
        ' give "42-1005".
        cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = P_ID & "-" & T_Ref_Number.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date
        cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = T_Client_Name.Text
        cmd.Parameters.Add("@Mobile", SqlDbType.NVarChar).Value = Mobile
        cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
        cmd.Parameters.Add("@Job_Description", SqlDbType.NVarChar).Value = T_Job_Description.Text
        cmd.Parameters.Add("@Job_Charge", SqlDbType.NVarChar).Value = T_Job_Charge.Text
        cmd.Parameters.Add("@External_Ref_number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
        cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
        cmd.Parameters.Add("@Product_Name", SqlDbType.NVarChar).Value = CB_Product_Name.Text
        cmd.Parameters.Add("@Product_Weight", SqlDbType.NVarChar).Value = T_Weight.Text

        ' Generate QR code image
        Dim qrCodeStream As New System.IO.MemoryStream()
        ' Any error while building the QR image from MyURLLINK is caught and ignored.
        Try

            Dim qrCodeGenerator As New QRCoder.QRCodeGenerator()
            Dim qrCodeData = qrCodeGenerator.CreateQrCode(MyURLLINK, QRCoder.QRCodeGenerator.ECCLevel.Q, False, False, QRCoder.QRCodeGenerator.EciMode.Default, -1)
            Dim qrCode As New QRCoder.QRCode(qrCodeData)
            Dim qrCodeBitmap As Bitmap = qrCode.GetGraphic(20) ' 20 is the size of each "dot"

            ' Save QR code image to memory stream
            qrCodeBitmap.Save(qrCodeStream, System.Drawing.Imaging.ImageFormat.Jpeg)

        Catch

        End Try

        ' Create a new MemoryStream for resized Item image

        Dim ImageStream2 As New System.IO.MemoryStream()

        ' Process Item image if it exists
        Try

            ' Process Item image
            Dim itemBitmap As New Bitmap(PB_Gallery1.BackgroundImage) ' Convert Image to Bitmap
            ' When PB_Gallery1 has no background image, building the Bitmap throws and the catch
            ' below stores the blank image instead.
            Dim resizedIItemMage As Image

            'Option For Compression
            If Frm_Main.Compress_Images.Trim <> "1" Then
                ' Here the compression flag is trimmed before the check, so " 1" also selects the
                ' compressed path.
                resizedIItemMage = Cls_Other_Functions.ResizeAndPadImage(itemBitmap, 1)
            Else
                resizedIItemMage = Cls_Other_Functions.ResizeAndPadImageWithCompression(itemBitmap, 1, 500)

            End If
            resizedIItemMage.Save(ImageStream2, System.Drawing.Imaging.ImageFormat.Jpeg)


        Catch
            ' On failure, store a blank white image instead
            Dim defaultImage As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(defaultImage)
                g.Clear(Color.White)
            End Using
            ' Save the default image to the memory stream
            defaultImage.Save(ImageStream2, System.Drawing.Imaging.ImageFormat.Jpeg)
        End Try
        ' The photo bytes are sent as a SqlDbType.Image parameter.
        cmd.Parameters.Add("@Repair_Image", SqlDbType.Image).Value = ImageStream2.ToArray()
        ' Finally closes the connection even when the insert fails; the exception still leaves the
        ' method, so the print form is then not opened.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Frm_Print_MO.receiver = "Order Print"
        Frm_Print_MO.Category = CB_Category.Text
        Frm_Print_MO.Show()


    End Sub


    ''' <summary>
    ''' Empties the cost, price, weight and source inputs so the next item line starts blank. It
    ''' runs right after a new order row is inserted.
    ''' </summary>
    Sub Clear_ITem_Details()
        T_Supplier_USD.Clear()
        T_Supplier_Gold_18.Clear()
        T_Item_Cost_Price.Clear()
        T_Item_Selling_Price_USD.Clear()
        T_Weight_Before2.Clear()
        T_Weight_After.Clear()
        T_Estimated_Selling_Price.Clear()
        T_Supplier_Gold_24.Clear()
        T_Charge_TTC.Clear()
        CB_Source2.Text = ""
    End Sub
    ''' <summary>
    ''' Creates the repair order. After the client, warehouse and category checks pass, it inserts a
    ''' product row and optionally its photo in one transaction, then loads the details view.
    ''' Entry_Date is taken once here and is later reused by the order-sheet print.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles B_Create_Product.Click
        Entry_Date = Now()
        T_QTY.Text = "1"
        If Client_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client Is mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Warehouse.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse Is mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Category.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Category Is mandatory", MsgBoxStyle.Information, "")

        Else

            Try
                ' An already open shared connection is closed first, because Open on an open
                ' connection throws.
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                con.Open()
                transaction = con.BeginTransaction()
                Transaction_Failed = "0"
                ' Runs inside the Try, so a failure here also rolls back and marks the operation
                ' failed.
                Load_VAT_Percentage()
                If T_Job_Charge.Text = "" Then
                    T_Job_Charge.Text = "0"
                End If
                If T_Weight.Text = "" Then
                    T_Weight.Text = "0"
                End If

                ' Fixed values mark the row as a pending repair order: Type 'Repair Order', prefix
                ' 'RO', product 'Repair', status and delivery 'Pending', delete flag '0'.
                ' SCOPE_IDENTITY returns the new row's ID in the same batch.
                sql = "Insert into product (Product_Name,Product_Weight, External_Ref_Number, Job_Description, Job_Charge,Reception_Flag,
            Category,Warehouse, Type, Entry_Date, Prefix, Ref, Ref_Number, Client_Id, Product, 
            Qty, Description, Image, Status, Delete_Flag, Paid_Amount, Delivery_Status, Total_Selling_Price, 
            modified_by,order_remarks) Values (    @Product_Name,  @Product_Weight,@External_Ref_Number,@Job_Description,@Job_Charge,
                    '0', @Category,@Warehouse,'Repair Order',@Entry_Date,'RO',@Ref,@Ref_Number,@Client_Id,'Repair',@Qty,'',@Image,'Pending','0','0','Pending','0',@Modified_By,@Order_Remarks) ; SELECT SCOPE_IDENTITY()"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Product_Name", SqlDbType.NVarChar).Value = CB_Product_Name.Text
                cmd.Parameters.Add("@Product_Weight", SqlDbType.NVarChar).Value = T_Weight.Text
                cmd.Parameters.Add("@External_Ref_Number", SqlDbType.NVarChar).Value = T_External_Ref_Number.Text
                cmd.Parameters.Add("@Job_Description", SqlDbType.NVarChar).Value = T_Job_Description.Text
                cmd.Parameters.Add("@Job_Charge", SqlDbType.NVarChar).Value = T_Job_Charge.Text
                cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = CB_Category.Text
                cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                ' Entry_Date is stored as its string form, so the text follows the current
                ' culture's date format.
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Entry_Date & ""
                cmd.Parameters.Add("@Ref", SqlDbType.NVarChar).Value = Next_Ref & ""
                cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = T_Ref_Number.Text
                cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = Client_Id & ""
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = T_QTY.Text
                cmd.Parameters.Add("@Image", SqlDbType.NVarChar).Value = File_Name & ""
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Order_Remarks", SqlDbType.NVarChar).Value = T_ORDER_REMARKS.Text
                cmd.Transaction = transaction
                ' P_ID now holds the new product ID, which the image update, label and order-sheet
                ' printing all key on.
                P_ID = cmd.ExecuteScalar()


                Clear_ITem_Details()
                ' With local image storage, the saved file is handled by Create_Image_Repair_Order
                ' only when a file name was chosen. Otherwise the picture is resized and written
                ' into Image_DB within the same transaction.
                If (Frm_Main.Images_Location = "Local") Then
                    If File_Name <> "" Then
                        Create_Image_Repair_Order()
                    End If
                Else
                    If PB_Gallery1.BackgroundImage IsNot Nothing Then

                        sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

                        Dim ImageStream As New System.IO.MemoryStream()
                        Dim Originalbitmap As New Bitmap(PB_Gallery1.BackgroundImage)

                        Dim resizedImage As Image
                        'Option for compression
                        If (Frm_Main.Compress_Images <> "1") Then
                            resizedImage = Cls_Other_Functions.ResizeAndPadImage(Originalbitmap, 1)
                        Else
                            resizedImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(Originalbitmap, 1, 500)
                        End If
                        resizedImage.Save(ImageStream, System.Drawing.Imaging.ImageFormat.Jpeg)

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                        cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ImageStream.ToArray()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' The online status is created only on the database-image path when a
                        ' picture exists.
                        Create_Online_Status()

                    End If
                End If

                transaction.Commit()

            Catch ex As Exception
                ' After a commit or rollback, SqlTransaction.Connection is Nothing, so this check
                ' avoids rolling back a transaction that has already finished.
                If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                ' The failure flag stops the details view from loading after a failed insert.
                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
            If Transaction_Failed = "0" Then


                Load_Product_Details()
                P_Product.Visible = True
                P_Product_Totals.Visible = True

            End If

        End If
    End Sub

    ''' <summary>
    ''' Prints the repair order with the client's current cash and gold balances.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' The shared connection is closed first, ignoring any error, so the Open below does
            ' not fail on an open connection.
            con.Close()
        Catch
        End Try
        sql = "Select Account_Balance,Account_Balance_Gold from Clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id & ""
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Row 0 must exist. A blank or unknown Client_Id shows a message and nothing is printed.
        If dt.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Balance_After = dt.Rows(0)("Account_Balance")
        Balance_After_Gold = dt.Rows(0)("Account_Balance_Gold")
        ' The two balance fields must be set before Print_Repair_Order runs. The print form then
        ' gets the category as its receiver, along with the client's email.
        Print_Repair_Order()
        Frm_Print_Repair.receiver = CB_Category.Text
        Frm_Print_Repair.Email = Email
        Frm_Print_Repair.Show()


    End Sub


End Class
