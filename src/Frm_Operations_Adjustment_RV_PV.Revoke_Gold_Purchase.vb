' Reverses one gold purchase picked in the DG grid, updating the shared fund tables and the
' client's account inside a single SQL transaction. The steps run in order: mark the purchase
' deleted, take the latest funds snapshot under an exclusive lock, append a new funds row with
' that carat's gold removed, log the gold movement in Fund_Statement, then refund the purchase
' amount to the client in Client_Statement and Clients. The form-level con, transaction, cmd, adp
' and sql fields carry the work between steps. Transaction_Failed reports the outcome to the
' message shown at the end.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    ' USING TRANSACTION TO TRACK FUND-CLIENT BALANCE ,IN CASE OF ANY ERROR,THE TRANSACTION WILL BE ROLLBACKED AND NO CHANGES APPLIED,IT ALSO BLOCKS ALL OTHER USERS TO (REST SERVICES AUTO TRANSACTION)

    Sub Revoke_Gold_Purchase()


        Dim LOT = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        ' The client's total is the sum of grid columns 11 and 12 as doubles, kept as a string.
        ' For example, 1200 and 50 give "1250", which later moves the client's balance up by 1250.
        Dim CLIENT_TOTAL_PURCHASE_AMOUNT As String = CDbl(DG.Item(11, DG.SelectedRows(0).Index).Value.ToString) + CDbl(DG.Item(12, DG.SelectedRows(0).Index).Value.ToString)
        Dim GP_TYPE = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
        Dim Client_ID = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString
        Dim GP_QTY = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
        Client_Name = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        Entry_Date = Now

        Try


            ' The transaction is started only when this call opens the connection. The Finally
            ' block closes it again, so each revoke normally starts from a closed connection.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction() ' begin the transaction
            End If
            ' Reset before any database work, so only the Catch block can turn it to "1" and
            ' suppress the success message.
            Transaction_Failed = "0"

            ' Soft delete: the purchase row stays in the table and is only flagged, with who
            ' deleted it and when, matched by the lot id from grid column 1.
            sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
            cmd.Parameters.AddWithValue("@id", LOT)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' TABLOCKX with HOLDLOCK takes an exclusive table lock on funds that lasts until
            ' commit or rollback. This blocks other writers while this method reads and rewrites
            ' the balances. Ordering by id descending puts the newest snapshot in row 0, which is
            ' the only row read below.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995,Safe_Gold_22k,Safe_Secondary from funds with (tablockx, holdlock) order by id desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction 'enroll the cmd in this transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            ' The result passes through the hidden DG_TEMP grid, and cells are read from it by
            ' column position. The column order in the SELECT must therefore match the indexes 0
            ' to 10 below.
            DG_TEMP.DataSource = dt

            Safe_Usd_Balance = DG_TEMP.Item(0, 0).Value.ToString
            Safe_Gold_Balance_18K = DG_TEMP.Item(1, 0).Value.ToString
            Safe_Gold_Balance_21K = DG_TEMP.Item(2, 0).Value.ToString
            Safe_Gold_Balance_14K = DG_TEMP.Item(3, 0).Value.ToString
            Safe_Gold_Balance_24K = DG_TEMP.Item(4, 0).Value.ToString
            Cashier_Balance_USD = DG_TEMP.Item(5, 0).Value.ToString
            Safe_Cheques_Balance = DG_TEMP.Item(6, 0).Value.ToString
            Cashier_Balance_Cheques = DG_TEMP.Item(7, 0).Value.ToString
            Safe_Gold_Balance_995 = DG_TEMP.Item(8, 0).Value.ToString
            Safe_Gold_Balance_22K = DG_TEMP.Item(9, 0).Value.ToString
            Safe_Secondary = DG_TEMP.Item(10, 0).Value.ToString

            ' At most one carat variable gets the purchased quantity and the rest are "0". A type
            ' outside 14K, 18K, 21K, 22K and 24K leaves all five at "0", so no gold balance
            ' changes and no fund statement row is written.
            If GP_TYPE = "18K" Then
                GP_18K = GP_QTY
            Else
                GP_18K = "0"
            End If
            If GP_TYPE = "14K" Then
                GP_14K = GP_QTY
            Else
                GP_14K = "0"
            End If
            If GP_TYPE = "21K" Then
                GP_21K = GP_QTY
            Else
                GP_21K = "0"
            End If
            If GP_TYPE = "22K" Then
                GP_22K = GP_QTY
            Else
                GP_22K = "0"
            End If
            If GP_TYPE = "24K" Then
                GP_24K = GP_QTY
            Else
                GP_24K = "0"
            End If

            ' The purchased gold leaves the safe again. For example, a 21K purchase of 5 with a
            ' 21K balance of 100 gives 95, while the other carats subtract 0 and stay the same.
            Safe_Gold_Balance_After_18K = Safe_Gold_Balance_18K - GP_18K
            Safe_Gold_Balance_After_21K = Safe_Gold_Balance_21K - GP_21K
            Safe_Gold_Balance_After_22K = Safe_Gold_Balance_22K - GP_22K
            Safe_Gold_Balance_After_14K = Safe_Gold_Balance_14K - GP_14K
            Safe_Gold_Balance_After_24K = Safe_Gold_Balance_24K - GP_24K


            ' Funds is append-only: each change inserts a new full snapshot rather than updating
            ' the latest row. USD, secondary, 995 gold, cashier and cheque values are copied
            ' unchanged, and only the five carat columns get the recalculated amounts.
            sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Balance)
            cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
            cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_Balance_After_18K)
            cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_Balance_After_21K)
            cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_Balance_After_22K)
            cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_Balance_After_14K)
            cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_Balance_After_24K)
            cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_Balance_995)
            cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Balance_USD)
            cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_Balance)
            cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Balance_Cheques)
            cmd.Parameters.AddWithValue("@Last_modified", Entry_Date)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' One Fund_Statement row is written per carat with a nonzero quantity, normally just
            ' the purchased one. Each row credits the quantity and records the safe's before and
            ' after balances, with the lot id in Notes to link it back to the purchase.
            If GP_18K <> "0" Then
                sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@balance_before,@balance_after,'Safe','Return Gold Purchase',N'GOLD 18K',@Notes,'1')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                cmd.Parameters.AddWithValue("@Credit", GP_18K)
                cmd.Parameters.AddWithValue("@balance_before", Safe_Gold_Balance_18K)
                cmd.Parameters.AddWithValue("@balance_after", Safe_Gold_Balance_After_18K)
                cmd.Parameters.AddWithValue("@Notes", LOT)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            ' Same ledger entry as the 18K block, for the 21K account.
            If GP_21K <> "0" Then
                sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@balance_before,@balance_after,'Safe','Return Gold Purchase',N'GOLD 21K',@Notes,'1')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                cmd.Parameters.AddWithValue("@Credit", GP_21K)
                cmd.Parameters.AddWithValue("@balance_before", Safe_Gold_Balance_21K)
                cmd.Parameters.AddWithValue("@balance_after", Safe_Gold_Balance_After_21K)
                cmd.Parameters.AddWithValue("@Notes", LOT)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            ' Same ledger entry as the 18K block, for the 22K account.
            If GP_22K <> "0" Then
                sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@balance_before,@balance_after,'Safe','Return Gold Purchase',N'GOLD 22K',@Notes,'1')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                cmd.Parameters.AddWithValue("@Credit", GP_22K)
                cmd.Parameters.AddWithValue("@balance_before", Safe_Gold_Balance_22K)
                cmd.Parameters.AddWithValue("@balance_after", Safe_Gold_Balance_After_22K)
                cmd.Parameters.AddWithValue("@Notes", LOT)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' Same ledger entry as the 18K block, for the 14K account.
            If GP_14K <> "0" Then
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@balance_before,@balance_after,'Safe','Return Gold Purchase',N'GOLD 14K',@Notes,'1')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                cmd.Parameters.AddWithValue("@Credit", GP_14K)
                cmd.Parameters.AddWithValue("@balance_before", Safe_Gold_Balance_14K)
                cmd.Parameters.AddWithValue("@balance_after", Safe_Gold_Balance_After_14K)
                cmd.Parameters.AddWithValue("@Notes", LOT)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' Same ledger entry as the 18K block, for the 24K account.
            If GP_24K <> "0" Then
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@balance_before,@balance_after,'Safe','Return Gold Purchase',N'GOLD 24K',@Notes,'1')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_date", Entry_Date)
                cmd.Parameters.AddWithValue("@Credit", GP_24K)
                cmd.Parameters.AddWithValue("@balance_before", Safe_Gold_Balance_24K)
                cmd.Parameters.AddWithValue("@balance_after", Safe_Gold_Balance_After_24K)
                cmd.Parameters.AddWithValue("@Notes", LOT)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            ' The client's current balance is read inside the same transaction, so the before
            ' value in the statement matches the balance the update below starts from.
            sql = "Select account_balance from clients where id=@id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", Client_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            cmd.Transaction = transaction 'enroll the cmd in this transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            DG_Drop.DataSource = dt2

            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' For example, a balance of -500 and a purchase total of 1250 give 750. This value is
            ' not rounded, while the Clients update rounds the stored balance to three decimals.
            Balance_After = CDbl(Balance_Before) + CDbl(CLIENT_TOTAL_PURCHASE_AMOUNT)

            ' The refund is recorded as a debit equal to the purchase total, with the lot id as
            ' R_ID, so the statement row can be traced to the revoked purchase.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_date,@Debit,'0',@balance_before,@balance_after,'Refund Gold Selling',@C_ID,@R_ID,'4')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", CLIENT_TOTAL_PURCHASE_AMOUNT)
            cmd.Parameters.AddWithValue("@balance_before", Balance_Before)
            cmd.Parameters.AddWithValue("@balance_after", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", Client_ID)
            cmd.Parameters.AddWithValue("@R_ID", LOT)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' The amount is added in SQL to the column's current value rather than writing
            ' Balance_After back. The stored balance is rounded to three decimal places.
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =round(account_balance+@amount,3)  where id= @id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@amount", CDbl(CLIENT_TOTAL_PURCHASE_AMOUNT))
            cmd.Parameters.AddWithValue("@id", Client_ID)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Every change above, including the soft delete, becomes visible only here. Committing
            ' also releases the exclusive funds lock.
            transaction.Commit() ' commit if no error

        Catch ex As Exception
            ' A committed or rolled-back transaction has no Connection, so this check skips
            ' rollback for a transaction that has already finished.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                transaction.Rollback() ' roll back if an error occurs
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            ' Marks the failure so the success message after the Try block is not shown.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on both success and failure, so the connection is closed and the next call
            ' opens it and starts a fresh transaction.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        ' The success message appears only when no exception reached the Catch block.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Entry Successfully Deleted.", MsgBoxStyle.Information, "")
        End If


    End Sub

End Class
