' Posts a finished manufacturing order to the client and passes it on to sales and messaging. It
' also edits the gold and gem material rows of the order. Save_Client either debits the client's
' statement and balance inside one database transaction, or, when repairs are billed through
' sales, hands the client to the order lookup instead. The sales and messaging methods read the
' client row and fill public fields on the default instances of other forms before showing them.
' Every query shares the class-level con, cmd, adp and sql fields, and each method opens and
' closes con itself. DG_Temp is the staging grid that methods read results back from by column
' position.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Orders
    Inherits System.Windows.Forms.Form

    Sub Save_Client()
        ' When repairs are billed through sales, no statement row is written here; the client is
        ' sent to the order lookup and the method returns before any connection is opened.
        If Frm_Main.Bill_Repairs = "1" Then
            Push_Item_To_Sales()
            Exit Sub
        End If

        Dim tr As SqlTransaction
        ' The connection is opened before the Try, so an open failure propagates without reaching
        ' the rollback or the Finally close.
        con.Open()
        tr = con.BeginTransaction()
        Try
        ' The updlock and rowlock hints hold the client row until commit, so another writer of the
        ' same client waits and cannot read a stale balance between this read and the update
        ' below.
        sql = "Select Account_balance from clients with (updlock, rowlock) where id=@Client_Id"
        cmd = New SqlCommand(sql, con, tr)
        cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        DG_Temp.DataSource = dt
        ' If no client matches, DG_Temp has no row 0 and this throws; the Catch rolls back and
        ' rethrows.
        Balance_Before = DG_Temp.Item(0, 0).Value.ToString


        Try
            ' Any failure while building the remark is swallowed, and the statement row is then
            ' written with an empty remark.
            Remark = "Manufacturing Ref #" & T_Ref_Number.Text & "-ID:" & P_ID
        Catch
            Remark = ""
        End Try

        Dim Debit As String
        ' The debit is the VAT-inclusive total when VAT calculations are on, otherwise the plain
        ' selling total. For example, a balance of 100 with a TTC total of 25 gives Balance_After
        ' 125 and Debit "25". Both branches use the same insert text.
        If Frm_Main.Sales_VAT_Calculations = "1" Then
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_TTC.Text)
            Debit = T_Total_TTC.Text
            sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Manufacturing Order',@C_ID,@R_ID,'2')"
        Else
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Selling_Price.Text)
            Debit = T_Total_Selling_Price.Text
            sql = " Insert Into Client_Statement ( warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Manufacturing Order',@C_ID,@R_ID,'2')"
        End If

        cmd = New SqlCommand(sql, con, tr)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = Remark
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now())
        cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = Debit
        cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
        cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = Balance_After
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = If(Client_Id, "")
        ' The reference joins the order's ref number and P_ID, for example "45 - ID:7". The
        ' Remarks text uses a different separator, "-ID:".
        cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = T_Ref_Number.Text & " - ID:" & P_ID
        cmd.ExecuteNonQuery()

        ' Runs after the statement insert and writes the same Balance_After, so the client's
        ' balance and the newest statement row agree. The balance read and the two writes share
        ' one transaction.
        sql = " Update clients set Account_Balance = @Account_Balance where ID=@Client_Id"
        cmd = New SqlCommand(sql, con, tr)
        cmd.Parameters.Add("@Account_Balance", SqlDbType.NVarChar).Value = Balance_After
        cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
        cmd.ExecuteNonQuery()
        tr.Commit()
        Catch
            ' Undoes the statement insert and balance update together, then rethrows so the caller
            ' sees the original error.
            tr.Rollback()
            Throw
        Finally
            con.Close()
        End Try

    End Sub

    Sub Push_Item_To_Sales()
        ' Refuses when a sales order form is already open for another client, so items from this
        ' order cannot land on someone else's sale.
        If Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Order already open for a different client, close it first before proceeding")
        Else
            If Application.OpenForms.OfType(Of Frm_LookUp_Orders).Any Then
                ' Closing first means the lookup is shown again below with this client and source,
                ' rather than staying open with values from an earlier opening.
                Frm_LookUp_Orders.Close()
            End If

            Frm_LookUp_Orders.C_ID = Client_Id
            Frm_LookUp_Orders.Source = "Manufacturing"
            Frm_LookUp_Orders.Show()
        End If
    End Sub

    ''' <summary>
    ''' Adds the manufacturing job as one service line on the sales order form by filling that
    ''' form's item fields and calling its Sell_Service.
    ''' </summary>
    Sub Send_Remodel_To_Sales()
        Frm_Operations_Sales_Order.Stock_Id = 0
        Frm_Operations_Sales_Order.Barcode = "Manufacturing"

        ' The description combines the job text and ref number, and adds the serial only when one
        ' is entered. For example, it gives "Resize - Ref#45 - Serial# 9", or "Resize - Ref#45"
        ' without a serial.
        Frm_Operations_Sales_Order.Stock_Description = T_Description_Job.Text & " - Ref#" & T_Ref_Number.Text

        If T_Serial_Number.Text.Trim <> "" Then
            Frm_Operations_Sales_Order.Stock_Description += " - Serial# " & T_Serial_Number.Text
        End If

        Frm_Operations_Sales_Order.Cost_Price = T_Total_Cost_Price.Text
        Frm_Operations_Sales_Order.Price = T_Total_Selling_Price.Text

        Frm_Operations_Sales_Order.CB_Warehouse.Text = CB_Warehouse.Text
        ' An empty warehouse falls back to the main form's default warehouse, so the sale line
        ' always carries one.
        If Frm_Operations_Sales_Order.CB_Warehouse.Text = "" Then Frm_Operations_Sales_Order.CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        VAT_Percentage = VAT_Percentage
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"
        Frm_Operations_Sales_Order.Sell_Service()
        ' The "Manufacturing" barcode is set only for the Sell_Service call and cleared
        ' afterwards, so later items on that form do not inherit it.
        Frm_Operations_Sales_Order.Barcode = ""
    End Sub

    ''' <summary>
    ''' Opens a new sales order preloaded with this client's details. It reads the client row into
    ''' DG_Temp and copies the cells into the sales form's fields.
    ''' </summary>
    Sub Open_New_Sales_Order()
        Dim Client_Discount As String
        sql = " select id ,Name,Account_Balance, Mobile, Email,Address, Fidelity_Discount, 
                Town, State, PostCode,Country 
                from clients where ID=@Client_Id"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG_Temp.DataSource = dt
        ' Cells are read by position in the select list: 0 id, 1 Name, 2 Account_Balance, 3
        ' Mobile, 4 Email, 5 Address, 6 Fidelity_Discount, 7 Town, 8 State, 9 PostCode, 10
        ' Country. Reordering the query changes every value below.
        Client_Discount = DG_Temp.Item(6, 0).Value.ToString


        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Order_Return_Flag = "1" '1 here means this is an order

        Frm_Operations_Sales_Order.C_ID = DG_Temp.Item(0, 0).Value.ToString
        Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        Frm_Operations_Sales_Order.Balance_Before = DG_Temp.Item(2, 0).Value.ToString
        Frm_Operations_Sales_Order.Mobile = DG_Temp.Item(3, 0).Value.ToString
        Frm_Operations_Sales_Order.Email = DG_Temp.Item(4, 0).Value.ToString
        Frm_Operations_Sales_Order.Address = DG_Temp.Item(5, 0).Value.ToString
        Frm_Operations_Sales_Order.Client_Discount = DG_Temp.Item(6, 0).Value.ToString
        Frm_Operations_Sales_Order.L_Balance.Text = "Balance " & Frm_Main.Main_Currency_Label & " " & DG_Temp.Item(2, 0).Value.ToString

        ' Town, State and PostCode are each appended on a new line only when non-blank, so missing
        ' parts leave no empty lines in the address.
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
    ''' Sends SMS_BODY to the client's mobile through the bulk SMS class, under a new bulk id. Any
    ''' failure along the way, including an unusable number, ends the method silently.
    ''' </summary>
    Sub Send_SMS_To_Client()

        Try
            Dim Temp_Mobile As String
            Dim Bulk_ID_Output As String
            Temp_Mobile = Mobile

            ' The next bulk id is the highest stored id plus one. A null maximum on an empty table
            ' reads back as "", which starts the sequence at "1", while a maximum of 41 gives
            ' "42".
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

            ' The number is rewritten in the Mobile field itself. An 8-digit number starting "03"
            ' loses its leading 0 and gains "961", so "03123456" becomes "9613123456". Any other
            ' 8-digit number is prefixed whole, longer numbers are kept as they are, and shorter
            ' ones stop the send.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                Exit Sub
            End If

            ' SMS_BODY is prefixed in place, so it must be set fresh before each call or the
            ' greeting is added again.
            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY
            ' With the total-balance option, the order total is always added, while the money and
            ' gold balances are added only when they are nonzero. CDbl throws on an empty balance,
            ' which lands in the silent Catch.
            If RB_Total_Balance.Checked = True Then
                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@Client_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                Balance_After = dt1.Rows(0).ItemArray(0).ToString
                Balance_After_Gold = dt1.Rows(0).ItemArray(1).ToString
                SMS_BODY += vbNewLine & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text
                If CDbl(Balance_After) <> 0 Then SMS_BODY += vbNewLine & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After
                If CDbl(Balance_After_Gold) <> 0 Then SMS_BODY += vbNewLine & " Balance Gold : " & Balance_After_Gold
            End If

            ' Numbers carrying the "961" prefix, including every 8-digit number normalized above,
            ' use the type-3 sender, and all others use the international sender.
            If Mobile.StartsWith("961") Then
                Bulk_ID_Output = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)
            Else
                Bulk_ID_Output = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_BODY, Frm_Main.Sender_ID)
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the same greeting and balance text as the SMS path and opens a WhatsApp send link
    ''' for the client's number with the system's default handler. Nothing is sent without the user
    ''' acting in the opened page.
    ''' </summary>
    Sub Send_Whatsapp_To_Client()

        Try
            ' The number is normalized exactly as in Send_SMS_To_Client, and a number shorter than
            ' 8 digits again ends the method.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                Exit Sub
            End If

            SMS_BODY = "Dear " & T_Client_Name.Text & " " & SMS_BODY
            If RB_Total_Balance.Checked = True Then
                sql = "Select account_Balance,Account_balance_Gold from Clients where id =@Client_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Client_Id", SqlDbType.NVarChar).Value = If(Client_Id, "")
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                Balance_After = dt1.Rows(0).ItemArray(0).ToString
                Balance_After_Gold = dt1.Rows(0).ItemArray(1).ToString
                SMS_BODY += vbNewLine & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_TTC.Text
                If CDbl(Balance_After) <> 0 Then SMS_BODY += vbNewLine & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After
                If CDbl(Balance_After_Gold) <> 0 Then SMS_BODY += vbNewLine & " Balance Gold : " & Balance_After_Gold
            End If

            Dim waUrl As String

            ' EscapeDataString encodes the line breaks and spaces of the body so the whole message
            ' survives as a single query value.
            waUrl = "https://api.whatsapp.com/send?phone=" & Mobile & "&text=" & Uri.EscapeDataString(SMS_BODY)
            System.Diagnostics.Process.Start(waUrl)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Imported gold rows, with Import_Flag "1", can only be deleted, so the update button is
    ''' hidden. Other rows load their values into the gold edit fields for B_UPDATE_ROW. The
    ''' selected row is used, not the clicked cell, and the empty Catch covers clicks with no
    ''' selection.
    ''' </summary>
    Private Sub DG_GOLD_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_GOLD.CellContentClick
        Try
            If DG_GOLD("Import_Flag", DG_GOLD.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                B_UPDATE_ROW.Visible = False
                B_DELETE_ROW.Visible = True
            Else
                B_UPDATE_ROW.Visible = True
                B_DELETE_ROW.Visible = True
                CB_Stock_Type.Text = DG_GOLD("Stock_Type", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Weight.Text = DG_GOLD("Weight", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Cost_Price_Gold.Text = DG_GOLD("Cost_Price", DG_GOLD.SelectedRows(0).Index).Value.ToString
                T_Selling_Price_Gold.Text = DG_GOLD("Selling_Price", DG_GOLD.SelectedRows(0).Index).Value.ToString
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' This works like the gold grid handler: imported gem rows offer delete only, and other rows
    ''' fill every gem edit field, with an Approximate_Weight of "1" ticking the checkbox.
    ''' </summary>
    Private Sub DG_Gems_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Gems.CellContentClick
        Try
            If DG_Gems("Import_Flag", DG_Gems.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                B_Update_Gems.Visible = False
                B_Delete_Gems.Visible = True
            Else
                B_Update_Gems.Visible = True
                B_Delete_Gems.Visible = True
                T_Carat.Text = DG_Gems("Carat", DG_Gems.SelectedRows(0).Index).Value.ToString
                CB_Cut.Text = DG_Gems("Cut", DG_Gems.SelectedRows(0).Index).Value.ToString
                CB_Clarity.Text = DG_Gems("Clarity", DG_Gems.SelectedRows(0).Index).Value.ToString
                CB_Color.Text = DG_Gems("Color", DG_Gems.SelectedRows(0).Index).Value.ToString
                T_Stones_Count.Text = DG_Gems("Stones", DG_Gems.SelectedRows(0).Index).Value.ToString
                CB_Stone_Name.Text = DG_Gems("Stone_Type", DG_Gems.SelectedRows(0).Index).Value.ToString
                T_Dimensions.Text = DG_Gems("Dimensions", DG_Gems.SelectedRows(0).Index).Value.ToString
                T_Certificate_Number.Text = DG_Gems("Certificate_Number", DG_Gems.SelectedRows(0).Index).Value.ToString
                If DG_Gems("Approximate_Weight", DG_Gems.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    CB_Approximate_Weight.Checked = True
                Else
                    CB_Approximate_Weight.Checked = False
                End If

                T_Cost_Price_Stones.Text = DG_Gems("Cost_Price", DG_Gems.SelectedRows(0).Index).Value.ToString
                T_Selling_Price_Stones.Text = DG_Gems("Selling_Price", DG_Gems.SelectedRows(0).Index).Value.ToString
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the selected gold row by flagging it and stamping the upper-cased user and the
    ''' time, then reloads the details. The row ID is read from grid column 1.
    ''' </summary>
    Private Sub B_DELETE_ROW_Click(sender As Object, e As EventArgs) Handles B_DELETE_ROW.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
                Dim ID As String
                ID = DG_GOLD.Item(1, DG_GOLD.SelectedRows(0).Index).Value.ToString
                sql = " update Manufacturing_Details set delete_Flag='1',delete_user=@Delete_User,
            delete_date=@Delete_Date  where id=@ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Date.Now)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_GOLD.Item(1, DG_GOLD.SelectedRows(0).Index).Value.ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Load_Details()
            End If
        Catch ex As Exception
            Try
                con.Close()
            Catch

            End Try
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        ' Runs whether the delete was confirmed, declined or failed, so the edit fields are always
        ' cleared and both row buttons hidden afterwards.
        T_Weight.Clear()
        T_Cost_Price_Gold.Clear()
        T_Selling_Price_Gold.Clear()
        Import_Flag_Gold = ""
        Import_Flag_Gold = ""
        B_DELETE_ROW.Visible = False
        B_UPDATE_ROW.Visible = False

    End Sub

    ''' <summary>
    ''' Saves the gold edit fields back to the selected row, whose ID is taken from grid column 1.
    ''' </summary>
    Private Sub B_UPDATE_ROW_Click(sender As Object, e As EventArgs) Handles B_UPDATE_ROW.Click

        Try
            ' Blank numeric fields and a blank import flag are stored as "0" rather than empty
            ' strings.
            If T_Weight.Text = "" Then T_Weight.Text = "0"
            If T_Cost_Price_Gold.Text = "" Then T_Cost_Price_Gold.Text = "0"
            If T_Selling_Price_Gold.Text = "" Then T_Selling_Price_Gold.Text = "0"
            If Import_Flag_Gold = "" Then Import_Flag_Gold = "0"

            sql = "Update Manufacturing_details set  Modified_By=@Modified_By,
             Stock_Type=@Stock_Type,Weight=@Weight,Cost_Price=@Cost_Price,Selling_Price=@Selling_Price
            ,Import_Flag=@Import_Flag,Import_From=@Import_From 
                  Where ID=@ID
                "

            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = CB_Stock_Type.Text
            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = T_Weight.Text
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = T_Cost_Price_Gold.Text
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = T_Selling_Price_Gold.Text
            cmd.Parameters.Add("@Import_Flag", SqlDbType.NVarChar).Value = Import_Flag_Gold
            cmd.Parameters.Add("@Import_From", SqlDbType.NVarChar).Value = Import_From_Gold
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_GOLD.Item(1, DG_GOLD.SelectedRows(0).Index).Value.ToString
            cmd.ExecuteNonQuery()
            con.Close()

        Catch
            Try
                con.Close()
            Catch

            End Try
            Cls_Other_Functions.LocalizedMsgBox("The selected entry could not be updated")
            ' On failure the entered values and visible buttons are kept, so the user can correct
            ' them and retry.
            Exit Sub
        End Try
        T_Weight.Clear()
        T_Cost_Price_Gold.Clear()
        T_Selling_Price_Gold.Clear()
        Import_Flag_Gold = ""
        Import_Flag_Gold = ""
        ' Runs after a successful update, so the grid shows what is stored.
        Load_Details()
        B_UPDATE_ROW.Visible = False
        B_DELETE_ROW.Visible = False
    End Sub

    ''' <summary>
    ''' Soft-deletes the selected gem row like B_DELETE_ROW_Click, and additionally hands imported
    ''' gems to Return_To_Stock.
    ''' </summary>
    Private Sub B_Delete_Gems_Click(sender As Object, e As EventArgs) Handles B_Delete_Gems.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then

                sql = " update Manufacturing_Details set delete_Flag='1',delete_user=@Delete_User,
            delete_date=@Delete_Date  where id=@ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Date.Now)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Gems.Item(1, DG_Gems.SelectedRows(0).Index).Value.ToString
                ' The delete is saved on its own before Return_To_Stock runs, with no shared
                ' transaction, so an error there leaves the row already marked deleted.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                '2020 09 01 new code: delete imported gems and return back to stock
                sql = " Select ID,Source,Entry_Date,
               Carat, Cut, Clarity, Color, Stones, Stone_Type, Dimensions, Certificate_Number,  
                  Approximate_Weight,Cost_Price,Selling_Price,Import_Flag,Import_From, Modified_By
                From Manufacturing_Details where Delete_Flag='0' and RM_ID='" & P_ID & "' and Type= 'Gems' "

                ' The import values are read from the still-selected grid row, which is why this
                ' comes before Load_Details rebinds the grid.
                Import_Carat_Flag = DG_Gems("Import_Flag", DG_Gems.SelectedRows(0).Index).Value.ToString.Trim



                If Import_Carat_Flag = "1" Then
                    ' Return_To_Stock receives the carat, stone count and source barcode through
                    ' class fields rather than arguments, so these must be set before it is
                    ' called.
                    Imported_Carat = DG_Gems("Carat", DG_Gems.SelectedRows(0).Index).Value.ToString
                    Imported_Stone_Count = DG_Gems("Stones", DG_Gems.SelectedRows(0).Index).Value.ToString
                    Import_Barcode = DG_Gems("Import_From", DG_Gems.SelectedRows(0).Index).Value.ToString
                    Return_To_Stock()
                End If
                '2020 09 01 new code: delete imported gems and return back to stock


                Load_Details()
            End If
        Catch ex As Exception
            Try
                con.Close()
            Catch

            End Try
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        End Try
        ' As with gold rows, the gem edit fields, import fields and buttons are reset on every
        ' path, including a declined confirmation.
        T_Carat.Clear()
        CB_Clarity.Text = ""
        CB_Cut.Text = ""
        CB_Color.Text = ""
        T_Stones_Count.Clear()
        CB_Stone_Name.Text = ""
        T_Dimensions.Clear()
        T_Certificate_Number.Clear()
        T_Cost_Price_Stones.Clear()
        T_Selling_Price_Stones.Clear()
        CB_Approximate_Weight.Checked = False
        Import_Flag_Gems = ""
        Import_From_Gems = ""

        B_Delete_Gems.Visible = False
        B_Update_Gems.Visible = False
    End Sub

End Class
