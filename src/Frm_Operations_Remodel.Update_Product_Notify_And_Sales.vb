' Saves an edited remodel order and carries out the steps that follow from it. Update_Product
' writes the order fields, plus a recompressed JPEG of the gallery image when one is set, in one
' transaction. Only when that commit succeeds and the status is Finished does it call Save_Client,
' which either posts the client's debit or hands the order to the sales flow, and then notify the
' client on each checked channel. All methods share form-level state (con, transaction, cmd, adp,
' sql, Transaction_Failed, Mobile, SMS_BODY and the balance fields), so each one opens and closes
' con itself, and later steps read values that earlier ones set.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the totals from the selling price and saves the order. Example: selling price
    ''' 1000 with VAT_Percentage 11 gives VAT 1000*0.01*11 = 110 and TTC 1110, and both are rounded
    ''' to 2 decimals before they are written back to the text boxes that the parameters read.
    ''' </summary>
    Sub Update_Product()
        T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * VAT_Percentage, 2)
        T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)
        Try
            ' The connection is shared with the other methods, so it is closed first; otherwise
            ' Open would throw on a connection that a previous step left open.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction
            ' Reset here so that a failure left over from an earlier call cannot block the
            ' notifications below; the Catch sets it to "1".
            Transaction_Failed = "0"

            sql = " Update product set
                            Serial_number=@Serial_number,
                              Client_Id=@Client_ID,Total_Cost_Price=@Total_Cost_Price,VAT_Percentage=@VAT_Percentage,
                                Total_Selling_Price=@Total_Selling_Price,Total_VAT=@Total_VAT,Status=@Status,Total_TTC=@Total_TTC,
                                Counter=@Counter,Employee=@Employee,Last_Modified=@Last_Modified,Last_Modified_by=@Last_Modified_by,
                                Description=@Description,Expected_Delivery_Date=@Expected_Delivery_Date
                            Where ID=@ID  "
            cmd = New SqlCommand(sql, con)
            ' Every value, including numbers and dates, is sent as NVarChar text taken straight
            ' from the controls.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
            cmd.Parameters.Add("@Serial_number", SqlDbType.NVarChar).Value = T_Serial_Number.Text
            cmd.Parameters.Add("@Client_ID", SqlDbType.NVarChar).Value = Client_Id
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description_Job.Text
            cmd.Parameters.Add("@Total_Cost_Price", SqlDbType.NVarChar).Value = T_Total_Cost_Price.Text
            cmd.Parameters.Add("@Total_Selling_Price", SqlDbType.NVarChar).Value = T_Total_Selling_Price.Text
            cmd.Parameters.Add("@VAT_Percentage", SqlDbType.NVarChar).Value = VAT_Percentage
            cmd.Parameters.Add("@Total_VAT", SqlDbType.NVarChar).Value = T_Total_VAT.Text
            cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
            cmd.Parameters.Add("@Status", SqlDbType.NVarChar).Value = CB_Product_Status.Text
            cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_S_Employee.Text
            cmd.Parameters.Add("@Last_Modified", SqlDbType.NVarChar).Value = CStr(Now())
            cmd.Parameters.Add("@Last_Modified_by", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper()
            cmd.Parameters.Add("@Expected_Delivery_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The image is written by a second UPDATE inside the same transaction, so the field
            ' changes and the image are committed together or rolled back together.
            If PB_Gallery1.BackgroundImage IsNot Nothing Then
                sql = " Update product set
                            Image_DB=@Image_DB
                            Where ID=@ID  "
                Dim MS2 As New MemoryStream()
                ' The image is copied into a new Bitmap, so disposing the copy after encoding
                ' leaves the PictureBox image untouched.
                Dim Bmp As New Bitmap(PB_Gallery1.BackgroundImage)
                Dim Image1 As Image
                If Frm_Main.Compress_Images = "1" Then
                    Image1 = ResizeAndPadImageWithCompression(Bmp, 1.0, 500)
                Else
                    Image1 = ResizeAndPadImage(Bmp, 1.0)
                End If

                ' The image is always encoded as JPEG, whatever format the source had.
                Image1.Save(MS2, Imaging.ImageFormat.Jpeg)
                Image1.Dispose()
                Bmp.Dispose()
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = P_ID
                ' ToArray takes the encoded bytes before the stream is disposed on the next line.
                cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = MS2.ToArray
                MS2.Dispose()
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' This line is reached only when both UPDATEs succeed; any exception before it goes to
            ' the Catch, which rolls both back.
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            ' The flag tells the code after the Try that the save failed, so no billing,
            ' notifications or valuation prompt run for it.
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        If Transaction_Failed = "0" Then
            If CB_Product_Status.Text = "Finished" Then


                ' Runs before the notifications, so when it posts a debit, the balance lines that
                ' the senders read from Clients already include this order.
                Save_Client()


                ' Each sender edits SMS_BODY in place by adding the greeting and the balance
                ' lines. SMS_BODY is therefore reset before each call so that every channel
                ' starts from the same text.
                Dim Ready_Body As String = "Your Remodel Order Is ready, you may come And pick it up."
                SMS_BODY = Ready_Body
                If CB_Send_SMS.Checked = True Then
                    Send_SMS_To_Client()
                End If
                If CB_Send_Whatsapp.Checked = True Then
                    SMS_BODY = Ready_Body
                    Send_Whatsapp_To_Client()
                End If
                If CB_Send_EMAIL.Checked = True Then
                    SMS_BODY = Ready_Body
                    Send_Email_To_Client()
                End If
            End If

        End If
        ' Transaction_Failed is read again here, after Save_Client may have set it, so a failed
        ' ledger posting also suppresses the valuation prompt.
        If CB_Valuation.Checked = True Then
            If Transaction_Failed = "0" Then

                ' vbDefaultButton2 makes No the default answer, so pressing Enter does not create
                ' a valuation.
                If LocalizedMsgBox("Do you want to create a customer Valuation ?", MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2, "Confirm !") = vbYes Then
                    ' These fields on the appraisal form are set before Show so that it opens
                    ' already filled for this client, with RM_ID and Receiver linking it back to
                    ' this remodel.
                    Frm_Operations_Appraisal.C_ID = Client_Id
                    Frm_Operations_Appraisal.T_Name.Text = T_Client_Name.Text
                    Frm_Operations_Appraisal.Mobile = Mobile
                    Frm_Operations_Appraisal.T_Address.Text = Address
                    Frm_Operations_Appraisal.Receiver = "Remodel"
                    Frm_Operations_Appraisal.RM_ID = P_ID
                    Frm_Operations_Appraisal.T_PRICE.Text = T_Total_Selling_Price.Text
                    Frm_Operations_Appraisal.T_Weight_Gold.Text = Total_Weight
                    Frm_Operations_Appraisal.PB_Gallery1.BackgroundImage = PB_Gallery1.BackgroundImage
                    Frm_Operations_Appraisal.PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
                    Frm_Operations_Appraisal.Show()
                End If
            End If
        End If
        ' Runs whether or not the save succeeded, so the form always returns to its previous view
        ' after an update.
        B_Back_Click(Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Sends the email to the client's Email address, using the SMS_BODY prepared by the caller
    ''' with a greeting line added at the top.
    ''' </summary>
    Sub Send_Email_To_Client()
        Dim Subject As String
        Subject = Frm_Main.Soft_Name & " - Remodel Order Notification"
        ' The greeting is placed on its own line here, whereas the SMS and WhatsApp texts put it
        ' on the same line with a space.
        SMS_BODY = "Dear " & T_Client_Name.Text + vbCrLf & SMS_BODY
        If RB_Total_Balance.Checked = True Then

            ' Requires the client row to exist: Rows(0) below throws when the query returns
            ' nothing, and this method has no Try.
            sql = "Select account_Balance, Account_balance_Gold from Clients where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Balance_After = dt.Rows(0).ItemArray(0).ToString
            Balance_After_Gold = dt.Rows(0).ItemArray(1).ToString
            SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " + T_Total_TTC.Text
            ' Zero balances are left out of the message. Example: a money balance of 0 with a gold
            ' balance of 12.5 adds only the gold line.
            If Not Balance_After = 0 Then
                SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " + Balance_After
            End If
            If Not Balance_After_Gold = 0 Then
                SMS_BODY += vbCrLf & " Balance Gold : " + Balance_After_Gold
            End If
        End If

        Dim Message As String
        Message = vbCrLf & SMS_BODY + vbCrLf + vbCrLf + vbCrLf & "Best Regards," & vbCrLf & vbCrLf & Frm_Main.Business_Name &
            vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "       Powered by Gemline Systems www.gemline.example +15550100"
        C_Send_Email.Fn_Send_Email_No_Attachment("1", Subject, Message, Email)
    End Sub
    ''' <summary>
    ''' The result depends on the Bill_Repairs setting: either the order goes to the sales lookup
    ''' flow, or a debit row is added to Client_Statement and the client's balance is raised by the
    ''' same amount, both in one transaction.
    ''' </summary>
    Sub Save_Client()
        If Frm_Main.Bill_Repairs = "1" Then
            Push_Item_To_Sales()
        Else
            Try
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                transaction = Nothing
                con.Open()

                transaction = con.BeginTransaction
                Transaction_Failed = "0"

                ' The balance is read inside the same transaction as the insert and update below,
                ' so the before and after values written stay in step with the stored balance.
                sql = "Select Account_balance from clients where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Temp.DataSource = dt

                ' Reads the single-cell result through the DG_Temp grid, so it requires one
                ' matching client row.
                Balance_Before = DG_Temp.Item(0, 0).Value.ToString

                Try
                    Remark = "Remodel Ref #" & T_Ref_Number.Text & "-ID:" & P_ID
                Catch
                    Remark = ""

                End Try
                Dim Debit As String
                ' The setting chooses whether the client is debited the VAT-inclusive total or the
                ' net selling price. Example: balance 500 and TTC 1110 gives a balance after of
                ' 1610 and a debit of 1110.
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Total_TTC.Text)
                    Debit = T_Total_TTC.Text
                Else
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Selling_Price.Text)
                    Debit = T_Total_Selling_Price.Text
                End If
                ' Credit, Reference and Priority are fixed literals for every remodel posting;
                ' R_ID combines the reference number with the product ID.
                sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority)" &
                                " values (@warehouse,@Remarks,@Entry_date,@Debit,'0',@balance_before,@balance_after,'Remodel Order',@C_ID,@R_ID,'2')"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
                cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = Remark
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = CStr(Now())
                cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Debit
                cmd.Parameters.Add("@balance_before", SqlDbType.NVarChar).Value = Balance_Before
                cmd.Parameters.Add("@balance_after", SqlDbType.NVarChar).Value = Balance_After
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = Client_Id
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Ref_Number.Text & " - ID:" & P_ID
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' client account balance update
                sql = " Update clients set Account_Balance = @Account_Balance where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                transaction.Commit()
            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens the order lookup for this client, unless a sales order for another client is already
    ''' open, so one sales order never mixes two clients' items.
    ''' </summary>
    Sub Push_Item_To_Sales()
        ' VB's And evaluates both sides, so C_ID is read from the sales form's default instance
        ' even when that form is not open.
        If Application.OpenForms().OfType(Of Frm_Operations_Sales_Order)().Any() And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
            LocalizedMsgBox("Sales Order already open for a different client, close it first before proceeding")
        Else
            ' An open lookup is closed so that the next access gets a new default instance that
            ' loads with the C_ID and Source set below.
            If Application.OpenForms().OfType(Of Frm_LookUp_Orders)().Any() Then
                Frm_LookUp_Orders.Close()
            End If
            Frm_LookUp_Orders.C_ID = Client_Id
            If CB_Custom_Order.Checked = True Then
                Frm_LookUp_Orders.Source = "Custom"
            Else
                Frm_LookUp_Orders.Source = "Remodel"
            End If

            Frm_LookUp_Orders.Show()


        End If

    End Sub
    ''' <summary>
    ''' Adds this order to the open sales order as a service line: Stock_Id 0 together with a
    ''' Barcode of "Custom" or "Remodel" marks it as a non-stock item. Example description: "Ring
    ''' resize - Ref#R12 - Serial# 555".
    ''' </summary>
    Sub Send_Remodel_To_Sales()
        Frm_Operations_Sales_Order.Stock_Id = 0
        If CB_Custom_Order.Checked = True Then
            Frm_Operations_Sales_Order.Barcode = "Custom"
        Else
            Frm_Operations_Sales_Order.Barcode = "Remodel"
        End If

        Frm_Operations_Sales_Order.Stock_Description = T_Description_Job.Text & " - Ref#" & T_Ref_Number.Text
        If T_Serial_Number.Text.Trim <> "" Then
            Frm_Operations_Sales_Order.Stock_Description += " - Serial# " & T_Serial_Number.Text
        End If
        Frm_Operations_Sales_Order.Cost_Price = T_Total_Cost_Price.Text
        Frm_Operations_Sales_Order.Price = T_Total_Selling_Price.Text

        Frm_Operations_Sales_Order.CB_Warehouse.Text = CB_Warehouse.Text
        ' Falls back to the default warehouse when this order has none selected.
        If Frm_Operations_Sales_Order.CB_Warehouse.Text = "" Then
            Frm_Operations_Sales_Order.CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        End If
        VAT_Percentage = VAT_Percentage
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"
        Frm_Operations_Sales_Order.Sell_Service()
        ' Barcode is cleared once Sell_Service has used it, so later items on the sales form are
        ' not tagged as Custom or Remodel.
        Frm_Operations_Sales_Order.Barcode = ""


    End Sub

    ''' <summary>
    ''' Loads the client row and fills a new sales order with it. The indexes used with DG_Temp
    ''' follow the column order of the SELECT, from 0 for id to 10 for Country.
    ''' </summary>
    Sub Open_New_Sales_Order()

        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount, 
                Town, State, PostCode,Country 
                from clients where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Dim Client_Discount As String = DG_Temp.Item(6, 0).Value.ToString

        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Order_Return_Flag = "1"
        Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
        Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
        Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString
        Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " + DG_Temp.Item(2, 0).Value.ToString
        ' Town, State and PostCode are added as extra address lines only when they are not blank.
        If DG_Temp.Item(7, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(7, 0).Value.ToString
        End If
        If DG_Temp.Item(8, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(8, 0).Value.ToString
        End If
        If DG_Temp.Item(9, 0).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Address += vbCrLf & DG_Temp.Item(9, 0).Value.ToString
        End If
        Frm_Operations_Sales_Order.Country = DG_Temp.Item(10, 0).Value.ToString

        Frm_Operations_Sales_Order.T_S_Barcode.Focus()
        Frm_Operations_Sales_Order.Show()
    End Sub
    ''' <summary>
    ''' Sends the prepared SMS_BODY as a text message. Errors are swallowed by the empty Catch, so a
    ''' failed SMS does not stop Update_Product from continuing.
    ''' </summary>
    Sub Send_SMS_To_Client()
        Try


            Dim SMS_Recipient As String
            SMS_Recipient = Mobile

            ' Each message gets a new Bulk_ID, one higher than the largest stored one. When the
            ' table is empty, MAX returns NULL, its text is "", and the ID becomes "1"; a stored
            ' maximum of 41 gives 42.
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If

            ' Normalizes the shared Mobile field. Example: "03123456" becomes "9613123456" and
            ' "71123456" becomes "96171123456", while longer numbers are kept as they are. Because
            ' Mobile itself is changed, a later WhatsApp send finds it longer than 8 characters
            ' and leaves it alone.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" + Mobile.Substring(1, 7)

            ElseIf Mobile.Length = 8 Then
                Mobile = "961" + Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                ' Numbers shorter than 8 characters are skipped; the Finally block still runs and
                ' closes the connection.
                Exit Sub
            End If
            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY
            If RB_Total_Balance.Checked = True Then

                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                Balance_After = dt2.Rows(0).ItemArray(0).ToString
                Balance_After_Gold = dt2.Rows(0).ItemArray(1).ToString
                SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " + T_Total_TTC.Text
                If Not Balance_After = 0 Then
                    SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " + Balance_After
                End If
                If Not Balance_After_Gold = 0 Then
                    SMS_BODY += vbCrLf & " Balance Gold : " + Balance_After_Gold
                End If
            End If

            Dim Reply As String
            ' The 961 prefix chooses the local send function; any other number goes through the
            ' international one.
            If Mobile.StartsWith("961") Then
                Reply = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)
            Else
                Reply = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)
            End If


        Catch
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a WhatsApp send link for the client, with the number normalized the same way as for
    ''' SMS; errors are swallowed, as in the SMS sender.
    ''' </summary>
    Sub Send_Whatsapp_To_Client()
        Try
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" + Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" + Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                Exit Sub
            End If
            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY

            If RB_Total_Balance.Checked = True Then

                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Client_Id
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                Balance_After = dt.Rows(0).ItemArray(0).ToString
                Balance_After_Gold = dt.Rows(0).ItemArray(1).ToString
                SMS_BODY += vbCrLf & " Total " & Frm_Main.Main_Currency_Label & ": " + T_Total_TTC.Text
                If Not Balance_After = 0 Then
                    SMS_BODY += vbCrLf & " Balance " & Frm_Main.Main_Currency_Label & ": " + Balance_After
                End If
                If Not Balance_After_Gold = 0 Then
                    SMS_BODY += vbCrLf & " Balance Gold : " + Balance_After_Gold
                End If
            End If

            Dim Whatsapp_Phone_Number As String
            ' EscapeDataString percent-encodes the line breaks and spaces in the message, so the
            ' whole body fits in the URL query.
            Whatsapp_Phone_Number = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(SMS_BODY)


            ' Process.Start passes the URL to the system's default handler, usually the browser;
            ' nothing is sent until the user confirms the message there.
            System.Diagnostics.Process.Start(Whatsapp_Phone_Number)


        Catch
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the selected gold row for editing. Rows with Import_Flag "1" can only be deleted,
    ''' so their values are not loaded into the editors; other rows copy their values into the
    ''' editors for Update or Delete.
    ''' </summary>
    Private Sub DG_GOLD_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_GOLD.CellContentClick
        Try


            ' When no row is selected, SelectedRows(0) throws, and the empty Catch leaves the
            ' buttons and fields unchanged.
            If DG_GOLD.Item("Import_Flag", DG_GOLD.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                B_UPDATE_ROW.Visible = False
                B_DELETE_ROW.Visible = True

            Else
                B_UPDATE_ROW.Visible = True
                B_DELETE_ROW.Visible = True
                CB_Stock_Type.Text = DG_GOLD.Item("Stock_Type", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Weight.Text = DG_GOLD.Item("Weight", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Cost_Price_Gold.Text = DG_GOLD.Item("Cost_Price", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Selling_Price_Gold.Text = DG_GOLD.Item("Selling_Price", DG_GOLD.SelectedRows(0).Index).Value.ToString

            End If
        Catch
        End Try
    End Sub

End Class
