' Handles the transfer button on the funds setup form. After a Yes confirmation and validation, it
' either passes warehouse transfers to Transfer_Between_Warehouses or moves an amount between
' cashier and safe, in USD or cheques. For a cashier and safe move it snapshots the current
' balances from the form's text boxes and rewrites the two affected boxes. It then inserts a new
' funds row holding every balance, plus two Fund_Statement rows, all on the shared connection con
' inside one transaction. The fields sql, cmd, con, Transfer_Date and the balance snapshots carry
' values between these steps, so the boxes must be rewritten before the inserts read them.
Imports System.Data.SqlClient

Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt cancels.
        ' Every path below runs only when the result equals MsgBoxResult.Yes.
        Dim questiontotransfer As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to proceed with the transfer ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Transfer !")
        If questiontotransfer = MsgBoxResult.Yes Then
            ' Runs on every confirmed click, before any of the checks below.
            Refresh_Accounts()

            ' The same-warehouse block applies only when CB_Secondary_Currency is checked and both
            ' warehouse boxes hold the same non-empty text. Two empty boxes pass this check.
            If CB_Secondary_Currency.Checked And CB_Warehouse_From.Text = CB_Warehouse_To.Text And CB_Warehouse_From.Text <> "" Then
                Cls_Other_Functions.LocalizedMsgBox("Transfer is not allowed to the same warehouse", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Either warehouse option sends the whole transfer to Transfer_Between_Warehouses. The
            ' cashier and safe checks and inserts below are then skipped.
            If RB_Transfer_Cheques_Warehouses.Checked = True Or RB_Transfer_Money_Warehouses.Checked = True Then
                Transfer_Between_Warehouses()
            Else
                ' Reached only when neither warehouse option is chosen. If none of the four
                ' cashier and safe options is checked either, nothing is changed or written.
                If RB_Cashier_Safe_USD.Checked = False And RB_Safe_Cashier_USD.Checked = False And
                    RB_Cashier_Safe_Cheque.Checked = False And RB_Safe_Cashier_Cheque.Checked = False Then
                    Cls_Other_Functions.LocalizedMsgBox("Transfer Option is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_Transfer_Amount.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                Else
                    ' Pre-transfer balances are saved before the text boxes are rewritten. The
                    ' statement rows use these saved values as balance_before and the rewritten
                    ' boxes as balance_after.
                    Safe_Gold = T_Safe_Gold_Balance_18K.Text
                    Safe_USD = T_Safe_Usd_Balance.Text
                    Cashier_Usd = T_Cashier_Balance_USD.Text
                    Safe_Cheques = T_Safe_Cheque_Balance.Text
                    Cashier_Cheques = T_Cashier_Cheque_Balance.Text
                    ' One timestamp is taken and reused for Last_modified and for every
                    ' Entry_date, so the funds row and its statement rows carry the same time.
                    Transfer_Date = Now()
                    ' Only the two boxes for the chosen direction and account change. For example,
                    ' cashier USD 500, safe USD 1000 and amount 200 moved cashier to safe give
                    ' cashier 300 and safe 1200.
                    If RB_Cashier_Safe_USD.Checked = True Then
                        ' Subtracting the two texts makes VB convert both to numbers, as the CDbl
                        ' calls do on the adding side.
                        T_Cashier_Balance_USD.Text = (T_Cashier_Balance_USD.Text) - (T_Transfer_Amount.Text)
                        T_Safe_Usd_Balance.Text = CDbl(T_Safe_Usd_Balance.Text) + CDbl(T_Transfer_Amount.Text)
                    ElseIf RB_Safe_Cashier_USD.Checked = True Then
                        T_Cashier_Balance_USD.Text = CDbl(T_Cashier_Balance_USD.Text) + CDbl(T_Transfer_Amount.Text)
                        T_Safe_Usd_Balance.Text = (T_Safe_Usd_Balance.Text) - (T_Transfer_Amount.Text)
                    ElseIf RB_Cashier_Safe_Cheque.Checked = True Then
                        T_Cashier_Cheque_Balance.Text = (T_Cashier_Cheque_Balance.Text) - (T_Transfer_Amount.Text)
                        T_Safe_Cheque_Balance.Text = CDbl(T_Safe_Cheque_Balance.Text) + CDbl(T_Transfer_Amount.Text)
                    ElseIf RB_Safe_Cashier_Cheque.Checked = True Then
                        T_Cashier_Cheque_Balance.Text = CDbl(T_Cashier_Cheque_Balance.Text) + CDbl(T_Transfer_Amount.Text)
                        T_Safe_Cheque_Balance.Text = (T_Safe_Cheque_Balance.Text) - (T_Transfer_Amount.Text)
                    End If
                    'Main Fund Updating

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary,  Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    ' Each transfer adds a whole new funds row rather than editing one. Gold and
                    ' secondary balances are copied unchanged from their boxes, and the USD and
                    ' cheque columns take the rewritten values.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", T_Safe_Usd_Balance.Text)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", T_Safe_Secondary_Balance.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", T_Safe_Gold_Balance_18K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", T_Safe_Gold_Balance_21K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", T_Safe_Gold_Balance_14K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", T_Safe_Gold_Balance_24K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", T_Safe_Gold_Balance_22K.Text)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", T_Safe_Gold_Balance_Main.Text)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", T_Cashier_Balance_USD.Text)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", T_Safe_Cheque_Balance.Text)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", T_Cashier_Cheque_Balance.Text)
                    cmd.Parameters.AddWithValue("@Last_modified", Transfer_Date)
                    ' The user name is stored upper-cased here and in the Name column, while the
                    ' Employee column below keeps the text as typed.
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    ' Every insert runs on one open connection inside one shared transaction, so
                    ' the funds row and the statement rows are committed together. If a later
                    ' insert fails, none of them stay in the database.
                    con.Open()
                    Dim tran As SqlTransaction = con.BeginTransaction()
                    Try
                    ' A SqlCommand on a connection with a pending local transaction must have that
                    ' transaction assigned before it executes. This is why each new command below
                    ' sets cmd.Transaction again.
                    cmd.Transaction = tran
                    cmd.ExecuteNonQuery()

                    ' Each direction writes two statement rows. Priority 1 is the source side with
                    ' the amount in Credit, and priority 2 is the destination side with the amount
                    ' in Debit.
                    If RB_Cashier_Safe_USD.Checked = True Then
                        ' Cashier side of the example above: credit 200, balance before 500 (the
                        ' Cashier_Usd snapshot), balance after 300.
                        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Cashier','Transfer Cashier to Safe',N'MONEY',@Notes,'1')"
                        ' A new command is built for each insert, so the parameters from the
                        ' previous statement are not carried over.
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Cashier_Balance_USD.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()
                        ' Safe side of the same example: debit 200, balance before 1000
                        ' (Safe_USD), balance after 1200.
                        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'MONEY',@Notes,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Safe_USD)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Usd_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                    ElseIf RB_Safe_Cashier_USD.Checked = True Then
                        ' The safe is the source here, so its row gets priority 1 and the credit,
                        ' with Safe_USD as the before value.
                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Transfer Safe to Cashier',N'MONEY',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Safe_USD)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Usd_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                        ' The cashier receives the money, so its row is the debit with priority 2.
                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Cashier','Transfer Safe to Cashier',N'MONEY',@Notes,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Cashier_Balance_USD.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                    ElseIf RB_Cashier_Safe_Cheque.Checked = True Then
                        ' Same pattern as the USD branches, but the Account column is CHEQUES and
                        ' the before values come from the cheque snapshots.
                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Cashier','Transfer Cashier to Safe',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Cashier_Cheque_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'CHEQUES',@Notes,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Cheque_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                    ElseIf RB_Safe_Cashier_Cheque.Checked = True Then
                        ' Safe to cashier cheques: the safe row is the credit with priority 1, and
                        ' the cashier row that follows is the debit with priority 2.
                        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Safe','Transfer Safe to Cashier',N'CHEQUES',@Notes,'1')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Cheque_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Cashier','Transfer Safe to Cashier',N'CHEQUES',@Notes,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
                        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques)
                        cmd.Parameters.AddWithValue("@Balance_After", T_Cashier_Cheque_Balance.Text)
                        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
                        cmd.Transaction = tran
                        cmd.ExecuteNonQuery()
                    End If
                    ' Commit happens only after the funds row and both statement rows are written.
                    tran.Commit()
                    Catch
                        ' On any failure the transaction is undone and the exception is rethrown.
                        ' The success message and the input reset below are then skipped.
                        tran.Rollback()
                        Throw
                    Finally
                        ' The connection is closed on success and on failure, so the next click's
                        ' con.Open does not meet an already open connection.
                        con.Close()
                    End Try
                    ' The success message is shown only after the commit.
                    Cls_Other_Functions.LocalizedMsgBox("Amount Successfully transferred", MsgBoxStyle.Information, "")
                    T_Transfer_Amount.Clear()
                    T_Notes_Transfer.Clear()
                    ' Clearing all four options means the next click is refused with "Transfer
                    ' Option is mandatory" until a direction is chosen again.
                    RB_Cashier_Safe_USD.Checked = False
                    RB_Safe_Cashier_USD.Checked = False
                    RB_Cashier_Safe_Cheque.Checked = False
                    RB_Safe_Cashier_Cheque.Checked = False
                    ' Called last, after the database writes and the input reset.
                    Load_Summary()
                End If
            End If

        End If

    End Sub
End Class
