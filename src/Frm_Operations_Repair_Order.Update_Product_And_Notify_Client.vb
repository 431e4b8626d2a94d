' Saves an edited repair or special order back to the Product table and, once it is marked
' Finished, bills the client and sends optional notifications. Update_Product writes the product
' row, and when images are kept in the database a JPEG of the gallery picture, inside one
' transaction. It then calls Save_Client, which opens the sales order form, pushes each unbilled
' detail row to sales, or posts a client statement debit and a new account balance in a second
' transaction. The shared Transaction_Failed flag links these steps: SMS, WhatsApp and email go
' out only while it is still "0" after Save_Client. All methods reuse the form-wide con, cmd, adp,
' sql and SMS_BODY fields, so each call overwrites what the previous one left there.
Imports System.Data.SqlClient
Imports System.IO
Imports SyriLix.Cls_Other_Functions
Imports System.Web

Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blank cost, weight and deposit boxes become "0" before they are bound as parameters, but
    ''' T_Total_Selling_Price is not defaulted and must already hold a number, because the CDbl
    ''' calls below run before the Try.
    ''' </summary>
    Public Sub Update_Product()
        If T_Cost_Price_Labor.Text = "" Then T_Cost_Price_Labor.Text = "0"
        If T_Cost_Price_Diamonds.Text = "" Then T_Cost_Price_Diamonds.Text = "0"
        If T_Cost_Price_Stones.Text = "" Then T_Cost_Price_Stones.Text = "0"
        If T_Additional_Cost.Text = "" Then T_Additional_Cost.Text = "0"
        If T_Weight_Diamonds.Text = "" Then T_Weight_Diamonds.Text = "0"
        If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"

        ' VAT is the selling price times 1% times VAT_Percentage, rounded to 2 places; for a price
        ' of 250 and VAT_Percentage 11 this gives 27.5, and TTC becomes 250 + 27.5 = 277.5.
        T_Total_VAT.Text = Math.Round((CDbl(T_Total_Selling_Price.Text) * 0.01) * VAT_Percentage, 2)
        T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)
        ' Source is copied from the combo box because Save_Client later passes it on to the sales
        ' order form.
        If CB_Source.Text <> "" Then Source = CB_Source.Text Else Source = ""
        If T_Deposit.Text = "" Then T_Deposit.Text = "0"
        Try

            ' Closing first keeps Open from throwing when an earlier call left the shared
            ' connection open.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()

            transaction = con.BeginTransaction()
            ' Reset to "0" here; the Catch sets "1", and the Finished branch after the Try reads
            ' this value.
            Transaction_Failed = "0"


            ' One UPDATE rewrites every editable column of the row whose id is P_ID; Last_Modified
            ' stores Now as text in the current culture's format.
            sql = " Update Product set DownPayment=@DownPayment,Order_Remarks =@Order_Remarks,Source=@Source,Description=@Description,Product =@Product, QTY=@QTY, Cost_Price_Labor=@Cost_Price_Labor, Cost_Price_Diamonds=@Cost_Price_Diamonds,Cost_Price_Stones=@Cost_Price_Stones,Cost_Price_Additional=@Cost_Price_Additional, Total_Cost_Price =@Total_Cost_Price, 
        Total_Selling_Price=@Total_Selling_Price, VAT_Percentage=@VAT_Percentage,Total_VAT=@Total_VAT,Total_TTC=@Total_TTC, 
         Last_Modified=@Last_Modified,Last_Modified_by=@Last_Modified_by , Weight_Gold=@Weight_Gold " & " ,Weight_Diamond=@Weight_Diamond, Image =@Image,Status=@Status,Counter=@Counter,Employee =@Employee where id= @ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@DownPayment", T_Deposit.Text)
            cmd.Parameters.AddWithValue("@Order_Remarks", T_ORDER_REMARKS.Text)
            cmd.Parameters.AddWithValue("@Source", If(Source, ""))
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Cost_Price_Labor", T_Cost_Price_Labor.Text)
            cmd.Parameters.AddWithValue("@Cost_Price_Diamonds", T_Cost_Price_Diamonds.Text)
            cmd.Parameters.AddWithValue("@Cost_Price_Stones", T_Cost_Price_Stones.Text)
            cmd.Parameters.AddWithValue("@Cost_Price_Additional", T_Additional_Cost.Text)
            cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Total_Selling_Price", T_Total_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@VAT_Percentage", If(VAT_Percentage, ""))
            cmd.Parameters.AddWithValue("@Total_VAT", T_Total_VAT.Text)
            cmd.Parameters.AddWithValue("@Total_TTC", T_Total_TTC.Text)
            cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
            ' Both Last_Modified_by and Employee take the logged-in user name in upper case.
            cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
            cmd.Parameters.AddWithValue("@Weight_Diamond", T_Weight_Diamonds.Text)
            cmd.Parameters.AddWithValue("@Image", If(File_Name, ""))
            cmd.Parameters.AddWithValue("@Status", CB_Product_Status.Text)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' With images kept in the database, the picture bytes go into Image_DB under the same
            ' transaction; otherwise Create_Image_Repair_Order runs only when File_Name is not
            ' empty.
            If Frm_Main.Images_Location = "DB" Then

                sql = " Update Product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

                Dim bytedata As MemoryStream
                Dim Img1 As Image
                bytedata = New MemoryStream
                Try

                    ' The background image is copied into a new Bitmap and resized;
                    ' Compress_Images "1" picks the compressing variant instead of the plain one.
                    Dim bitmpa As Bitmap = New Bitmap(Me.PB_Gallery1.BackgroundImage)
                    If Not Frm_Main.Compress_Images = "1" Then
                        Img1 = ResizeAndPadImage(bitmpa, 1.0)

                    Else
                        Img1 = ResizeAndPadImageWithCompression(bitmpa, 1.0, 500)

                    End If

                    Img1.Save(bytedata, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Img1.Dispose()
                    bitmpa.Dispose()
                Catch

                    ' If the gallery has no background image or encoding fails, a 100 by 100 white
                    ' JPEG is written instead, so Image_DB still receives bytes.
                    Dim bmp As New Bitmap(100, 100)

                    ' Create graphics object from a bitmap

                    Using g As System.Drawing.Graphics =
System.Drawing.Graphics.FromImage(bmp)

                        ' Clear graphic and fill with color

                        g.Clear(Color.White)
                    End Using
                    bmp.Save(bytedata, System.Drawing.Imaging.ImageFormat.Jpeg)
                    bmp.Dispose()

                End Try

                cmd = New SqlCommand(sql, con)
                ' This second command is bound to the same transaction, so the image write commits
                ' or rolls back together with the product update.
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = bytedata.ToArray()

                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            Else

                If Not File_Name = "" Then
                    ' This call runs before Commit, so an exception thrown from it rolls back the
                    ' product update as well.
                    Create_Image_Repair_Order()


                End If


            End If

            transaction.Commit()
        Catch ex As Exception
            ' transaction is a shared field, and rollback is skipped when it was never
            ' assigned or has already completed.
            If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' Save_Client runs when the status is "Finished" and the save above committed. The
        ' notifications and the receipt wait for the check.
        If CB_Product_Status.Text = "Finished" And Transaction_Failed = "0" Then
            ' Save_Client sets Transaction_Failed to "1" only when its direct statement posting
            ' fails; the recheck on the next line stops every notification in that case.
            Save_Client()
            If Transaction_Failed = "0" Then

                If CB_Send_SMS.Checked Then

                    ' If both templates are empty the body is empty; otherwise the "Repair Order"
                    ' category takes the repair template and any other category the special order
                    ' template. The choice is repeated before each channel because every Send_
                    ' method prefixes a greeting and may append balances to SMS_BODY.
                    If Frm_Main.Special_Order_SMS_Template = "" And Frm_Main.Repair_Order_SMS_Template = "" Then
                        SMS_BODY = ""


                    Else


                        If CB_Category.Text = "Repair Order" Then
                            SMS_BODY = Frm_Main.Repair_Order_SMS_Template


                        Else
                            SMS_BODY = Frm_Main.Special_Order_SMS_Template


                        End If

                    End If

                    Send_SMS_To_Client()

                End If

                ' SMS_BODY is reset from the template here so the WhatsApp text does not carry the
                ' greeting and balances the SMS step already added.
                If CB_Send_Whatsapp.Checked Then

                    If Frm_Main.Special_Order_SMS_Template = "" And Frm_Main.Repair_Order_SMS_Template = "" Then
                        SMS_BODY = ""
                    Else
                        If CB_Category.Text = "Repair Order" Then
                            SMS_BODY = Frm_Main.Repair_Order_SMS_Template


                        Else
                            SMS_BODY = Frm_Main.Special_Order_SMS_Template


                        End If

                    End If


                    Send_Whatsapp_To_Client()
                End If


                ' Same reset before email, for the same reason.
                If CB_Send_EMAIL.Checked Then
                    If Frm_Main.Special_Order_SMS_Template = "" And Frm_Main.Repair_Order_SMS_Template = "" Then
                        SMS_BODY = ""


                    Else
                        If CB_Category.Text = "Repair Order" Then

                            SMS_BODY = Frm_Main.Repair_Order_SMS_Template
                        Else
                            SMS_BODY = Frm_Main.Special_Order_SMS_Template


                        End If

                    End If

                    Send_Email_To_Client()

                End If
                ' The receipt prints automatically only when Business_Name equals one fixed store
                ' name.
                If Frm_Main.Business_Name = "Sample Jewelry Store" Then
                    B_Print_Receipt_Click(Nothing, Nothing)
                End If
            End If
        End If
        ' B_Back_Click runs on every path, including failed saves, with no sender or event
        ' arguments.
        B_Back_Click(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Sends the email with a subject built from Soft_Name and a body greeting the client by name.
    ''' </summary>
    Public Sub Send_Email_To_Client()
        Dim Subject As String
        Subject = Frm_Main.Soft_Name & " - Repair Order Notification"
        SMS_BODY = "Dear " & T_Client_Name.Text & vbCrLf & SMS_BODY
        ' With RB_Total_Balance checked, both balances are read after Save_Client has posted; a
        ' balance equal to 0 is left out, so a money balance "0" with gold "12.5" adds only the
        ' gold line. DT.Rows(0) requires a client row for Client_Id, and this method has no Try
        ' around it.
        If RB_Total_Balance.Checked Then

            sql = "Select account_Balance,Account_balance_Gold from Clients where id =@Client_Id "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            Balance_After = DT.Rows(0).ItemArray(0).ToString()
            Balance_After_Gold = DT.Rows(0).ItemArray(1).ToString()
            SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text

            If Not CDbl(Balance_After) = 0 Then
                SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After

            End If

            If Not CDbl(Balance_After_Gold) = 0 Then
                SMS_BODY += vbCrLf & " Balance Gold : " & Balance_After_Gold

            End If

        End If

        Dim MessageBody As String
        ' Wraps SMS_BODY in blank lines and closes with a sign-off, the business name and a fixed
        ' footer.
        MessageBody = vbCrLf &
             SMS_BODY & vbCrLf & vbCrLf & vbCrLf &
  "Best Regards," & vbCrLf & vbCrLf & Frm_Main.Business_Name & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by BrimeLia www.brimelia.example +96100000000"


        ' The message goes to the Email field, which the sales order hand-off in Save_Client also
        ' uses.
        C_Send_Email.Fn_Send_Email_No_Attachment("1", Subject, MessageBody, Email)

    End Sub
    ''' <summary>
    ''' Chooses one of three billing paths from Frm_Main.Bill_Repairs and the trimmed
    ''' Bill_Repair_Per_Item setting.
    ''' </summary>
    Public Sub Save_Client()
        If Frm_Main.Bill_Repairs = "1" Then
            If Frm_Main.Bill_Repair_Per_Item.Trim = "0" Then


                ' Whole-order billing writes nothing here: it fills the sales order form's flags,
                ' client, balance, remarks and warehouse, then shows the form and leaves.
                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.Repair_Order_Flag = "1"
                Frm_Operations_Sales_Order.Repair_Push_Sales_Flag = Push_To_Sales
                sql = " select Account_Balance,Country from clients where ID=@Client_Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT_Sales As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_Sales)
                con.Close()
                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                Frm_Operations_Sales_Order.C_ID = Client_Id
                Frm_Operations_Sales_Order.T_Client_Name.Text = T_Client_Name.Text
                ' Balance_Before gets the raw column value, while the label shows its text form.
                Frm_Operations_Sales_Order.Balance_Before = DT_Sales.Rows(0).ItemArray(0)
                Frm_Operations_Sales_Order.L_Balance.Text = "Balance: " & DT_Sales.Rows(0).ItemArray(0).ToString

                Frm_Operations_Sales_Order.Mobile = Mobile
                ' Invoice remarks carry the reference and product id, for example "Repair Ref
                ' #R15-ID:42" for reference R15 and P_ID 42.
                Frm_Operations_Sales_Order.T_INVOICE_REMARKS.Text = "Repair Ref #" & T_Ref_Number.Text & "-ID:" & P_ID
                Frm_Operations_Sales_Order.CB_Source.Text = Source
                Frm_Operations_Sales_Order.Email = Email
                Frm_Operations_Sales_Order.Address = Address
                Try
                    ' Any exception from assigning the Country column is ignored, so the form
                    ' still opens.
                    Frm_Operations_Sales_Order.Country = DT_Sales.Rows(0).ItemArray(1)

                Catch
                End Try
                Frm_Operations_Sales_Order.Client_Discount = "0"
                Frm_Operations_Sales_Order.T_S_Barcode.Focus()
                Frm_Operations_Sales_Order.Warehouse = CB_Warehouse.Text
                Frm_Operations_Sales_Order.CB_Warehouse.Text = CB_Warehouse.Text
                Frm_Operations_Sales_Order.Show()
                Exit Sub

            Else
                ' The test runs before the loop body, so rows are visited from 0 while r stays
                ' below Rows.Count - 1. With 4 rows, rows 0, 1 and 2 are checked and the last
                ' one is not. Rows with Billed_Flag "1" are skipped.
                Dim r As Integer
                Do While r < DG_Product_Details.Rows.Count - 1


                    ' SelectRow is set before SelectGridRow is called, and Billed_Flag is read
                    ' only after that call.
                    SelectRow = r
                    SelectGridRow()
                    If Billed_Flag.Trim = "1" Then
                    Else
                        Push_Item_To_Sales()

                    End If
                    r = r + 1

                Loop


            End If
        Else


            ' Without repair billing, the total is posted straight to the client: a
            ' Client_Statement debit and the new Account_Balance share one transaction, so both
            ' persist or neither does.
            Try

                If con.State = ConnectionState.Open Then con.Close()
                con.Open()

                transaction = con.BeginTransaction()
                Transaction_Failed = "0"
                sql = "Select Account_balance from clients where id=@Client_Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                DG_Temp.DataSource = DT
                ' The balance is read back through cell (0, 0) of DG_Temp, which requires the
                ' client row to exist.
                Balance_Before = DG_Temp.Item(0, 0).Value.ToString

                Try
                    ' The remark comes from the first detail row's Product and Description; an
                    ' empty grid or a null cell gives an empty remark.
                    Remark = DG_Product_Details.Item("Product", 0).Value.ToString & " - " & DG_Product_Details.Item("Description", 0).Value.ToString
                Catch
                    Remark = ""
                End Try

                ' Sales_VAT_Calculations "1" debits the TTC total, anything else the selling price
                ' without VAT. With a balance of 100, TTC 277.5 gives 377.5 and a selling price of
                ' 250 gives 350.
                If Frm_Main.Sales_VAT_Calculations = "1" Then

                    ' Option Strict is off, so the text box is converted to Double and this is a
                    ' numeric addition, not string concatenation.
                    Balance_After = CDbl(Balance_Before) + T_Total_TTC.Text
                    If CB_Category.Text = "Repair Order" Then
                        ' Credit is the literal '0', Priority is '2', and Reference is 'Repair
                        ' Order' or 'Special Order' according to CB_Category.
                        sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Total_TTC,'0',@Balance_Before,@Balance_After,'Repair Order',@Client_Id,@R_ID,'2')"
                    Else
                        sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Total_TTC,'0',@Balance_Before,@Balance_After,'Special Order',@Client_Id,@R_ID,'2')"

                    End If

                Else

                    Balance_After = CDbl(Balance_Before) + T_Total_Selling_Price.Text
                    If CB_Category.Text = "Repair Order" Then
                        sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Total_Selling_Price,'0',@Balance_Before,@Balance_After,'Repair Order',@Client_Id,@R_ID,'2')"
                    Else
                        sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Total_Selling_Price,'0',@Balance_Before,@Balance_After,'Special Order',@Client_Id,@R_ID,'2')"

                    End If
                End If

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Remarks", If(Remark, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                ' Both totals are always bound; the chosen INSERT uses only one of them.
                cmd.Parameters.AddWithValue("@Total_TTC", T_Total_TTC.Text)
                cmd.Parameters.AddWithValue("@Total_Selling_Price", T_Total_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before, ""))
                cmd.Parameters.AddWithValue("@Balance_After", If(Balance_After, ""))
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                ' R_ID pairs the reference with P_ID, for example "R15 - ID:42", with spaces
                ' around the dash unlike the sales invoice remark.
                cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & " - ID:" & P_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' The stored balance is overwritten with the value computed from the balance read
                ' earlier in this same transaction.
                sql = " Update clients set Account_Balance = @Account_Balance where ID=@Client_Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", If(Balance_After, ""))
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                transaction.Commit()
            Catch ex As Exception
                If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try


        End If

    End Sub
    ''' <summary>
    ''' The next Bulk_ID is the table maximum plus one, for example 41 becomes 42; on an empty table
    ''' MAX returns NULL, ToString gives "" and the id starts at "1".
    ''' </summary>
    Public Sub Send_SMS_To_Client()
        Try
            Dim number As String = Mobile
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Temp.DataSource = DT
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1

            End If
            ' An 8-character number starting with "03" loses its leading 0 and gains "961", so
            ' "03123456" becomes "961" + "3123456". Other 8-character numbers get "961" in front,
            ' longer ones stay as they are, and shorter ones skip the send. The shared Mobile
            ' field is overwritten, so later calls see the rewritten number.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile

            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                GoTo End_Sub
            End If
            ' The greeting is prepended here, after the number check, so a skipped send leaves
            ' SMS_BODY unchanged.
            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY

            If RB_Total_Balance.Checked Then

                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@Client_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                con.Close()
                Balance_After = DT2.Rows(0).ItemArray(0).ToString()
                Balance_After_Gold = DT2.Rows(0).ItemArray(1).ToString()
                SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text

                If Not CDbl(Balance_After) = 0 Then
                    SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After

                End If

                If Not CDbl(Balance_After_Gold) = 0 Then
                    SMS_BODY += vbCrLf & " Balance Gold : " & Balance_After_Gold

                End If
            End If
            Dim response As String
            ' Numbers starting with "961" use the domestic send call and all others the
            ' international one.
            If Mobile.StartsWith("961") Then
                response = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)
            Else
                response = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)

            End If

End_Sub:

        Catch
        Finally
            ' The empty Catch above means any failure, including a missing client row, is silent
            ' to Update_Product; this Finally closes a connection left open between Open and
            ' Close.
            If con.State = ConnectionState.Open Then con.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Uses the same number rules as Send_SMS_To_Client; when SMS ran first, Mobile has already
    ''' been rewritten, is longer than 8 characters and is kept as is.
    ''' </summary>
    Public Sub Send_Whatsapp_To_Client()
        Try


            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile

            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                GoTo End_Sub
            End If

            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY

            If RB_Total_Balance.Checked Then

                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@Client_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim DT2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                con.Close()
                Balance_After = DT2.Rows(0).ItemArray(0).ToString()
                Balance_After_Gold = DT2.Rows(0).ItemArray(1).ToString()
                SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text

                If Not CDbl(Balance_After) = 0 Then
                    SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After

                End If

                If Not CDbl(Balance_After_Gold) = 0 Then
                    SMS_BODY += vbCrLf & " Balance Gold : " & Balance_After_Gold

                End If
            End If

            ' The phone and the escaped text are placed into a WhatsApp send URL, which
            ' Process.Start opens with the system's default handler.
            Dim r As String = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(If(SMS_BODY, ""))
            Process.Start(r)
End_Sub:

        Catch
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Every key is swallowed, so the status can only be picked from the list.
    ''' </summary>
    Private Sub CB_Product_Status_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product_Status.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Only the single quote, code 39, is blocked; every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Item_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Cost_Price.KeyPress
        ' Digits, backspace (8) and period (46) are allowed, and a period is refused when the text
        ' already has one, so "12.5" cannot become "12.5.". Char.IsNumber also accepts other
        ' Unicode numeric characters.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If CStr(e.KeyChar) = "." Then
                If Me.T_Item_Cost_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Supplier_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_USD.KeyPress
        ' Same filter as T_Item_Cost_Price, checked against T_Supplier_USD's own text.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If CStr(e.KeyChar) = "." Then
                If Me.T_Supplier_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Supplier_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Gold_24.KeyPress
        ' Same filter, checked against T_Supplier_Gold_24's text.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If CStr(e.KeyChar) = "." Then
                If Me.T_Supplier_Gold_24.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Weight_Before_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Before.KeyPress
        ' Same filter for the weight before the repair.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If CStr(e.KeyChar) = "." Then
                If Me.T_Weight_Before.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Type_Of_Service_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type_Of_Service.KeyPress
        ' Only backspace passes, so text can be erased but not typed.
        If Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    Private Sub T_Weight_After_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_After.KeyPress
        ' Same filter for the weight after the repair.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then

            If CStr(e.KeyChar) = "." Then
                If Me.T_Weight_After.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If

        Else
            e.Handled = True
        End If
    End Sub

End Class
