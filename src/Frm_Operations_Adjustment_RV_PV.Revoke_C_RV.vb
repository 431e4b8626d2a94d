' Reverses a receipt voucher picked in the grid DG. The payment row is flagged cancelled, and
' then, depending on its payment method, the client's money or gold balance, the cashier and safe
' snapshot in Funds, a bank account and a warehouse's fund totals are moved back, each with a
' matching statement row. Every read and write runs on the shared connection con under one
' SqlTransaction, so the reversal either commits as a whole or the catch block rolls it back.
' Query results pass through the scratch grids DG_Drop and DG_TEMP into class-level fields such as
' Balance_Before or WH_ID, and Transaction_Failed carries the outcome to the closing message.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits Form

    ''' <summary>
    ''' Reads everything it needs from the first selected row of DG, then branches on the payment
    ''' method text. Money amounts are credited back to the client, so the client balance rises, and
    ''' are removed from whichever till, bank or warehouse account received them. Gold amounts are
    ''' handled the same way in grams. A method value that matches none of the six branches still
    ''' gets its Cancel_Flag set and committed, with no balance changes.
    ''' </summary>
    Public Sub Revoke_C_RV()
        ' These reads sit outside the Try. A missing selection, or a cell whose Value is Nothing,
        ' therefore throws to the caller before anything is written, while a DBNull cell becomes
        ' an empty string. Columns 1 to 9 are read by position, so reordering DG's columns changes
        ' which field each variable receives.
        Dim Old_ID As String = Me.DG(1, DG.SelectedRows(0).Index).Value.ToString()
        Dim Old_Amount_Cash As String = DG(4, DG.SelectedRows(0).Index).Value.ToString

        Dim Old_Account_ID As String = DG(5, DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Payment_Method_Cash As String = DG(6, DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Client_ID As String = DG(7, DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Ref_NO As String = DG(8, DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Warehouse As String = DG(9, DG.SelectedRows(0).Index).Value.ToString
        ' These three cells are read by column name. Secondary_Amount and Main_Amount feed only
        ' the split warehouse path, and Amount_Gold feeds only the branches that move gold.
        Dim Old_Secondary As String = DG("Secondary_Amount", DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Amount_Cash_Main As String = DG("Main_Amount", DG.SelectedRows(0).Index).Value.ToString
        Dim Old_Amount_Gold As String = DG("Amount_Gold", DG.SelectedRows(0).Index).Value.ToString


        ' Entry_Date is captured once and stamps the Fund_Statement and Warehouse_Fund_Statement
        ' rows. The Client_Statement, Clients, Funds and Bank_History rows call Now again while
        ' their SQL is built, so their times can differ slightly from it.
        Entry_Date = Now
        ' Client_Name fills the @Client_Name parameter of the fund, warehouse and bank history
        ' rows written below.
        Client_Name = DG(2, DG.SelectedRows(0).Index).Value.ToString
        Try
            ' A transaction is begun only when this call opens the connection. Every command below
            ' is enlisted by assigning cmd.Transaction. The Finally block closes con, so the next
            ' call reopens it and starts a new transaction.
            If con.State = ConnectionState.Closed Then
                con.Open()
                Transaction = con.BeginTransaction

            End If
            ' Reset before any write. The catch block sets it to "1", and the check after the Try
            ' shows the success message only while it is still "0".
            Transaction_Failed = "0"
            ' The voucher is flagged cancelled before any balance moves. Because this update
            ' shares the transaction, any later failure (a missing warehouse, a blank amount)
            ' rolls the flag back as well.
            sql = "Update Client_Payment_Details set Cancel_Flag='1' where ID =@Old_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Old_ID", Old_ID)
            cmd.Transaction = Transaction
            cmd.ExecuteNonQuery()
            ' CASH gives the amount back to the client, lowers Cashier_Usd by it and lowers the
            ' warehouse money account by it. Example: account_balance 1000 and an amount of 250
            ' give Balance_After 1250, and Cashier_Usd 5000 becomes 4750.
            If Old_Payment_Method_Cash = "CASH" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance,Account_Balance_Gold from clients where id=@Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                ' adp wraps this same cmd object, so assigning cmd.Transaction two lines later
                ' also enlists the adapter's SelectCommand. The query runs once through
                ' ExecuteNonQuery and again inside Fill, and only Fill's rows are used.
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                ' DG_Drop serves as a scratch grid. Binding the table and reading cell (0,0)
                ' yields the first column of the first returned row, here account_balance.
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString

                '2.UPDATE CLIENT BALANCE ACCORDING TO VOUCHER
                Balance_After = CDbl(Balance_Before) + CDbl(Old_Amount_Cash)
                ' The gold balance is only carried through here. Balance_After_Gold equals
                ' Balance_Before_Gold, and the statement row below writes Balance_Before_Gold into
                ' both gram balance columns.
                Balance_Before_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                Balance_After_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString


                ' The Client_Statement row puts the refunded amount in Debit, zero in both gram
                ' movements, 'Return RV' in Reference and the voucher's reference number in R_ID.
                ' Priority is '3', as in the other money rows. Amounts, balances and Now are
                ' concatenated as text, so they carry the current culture's number and date
                ' formatting.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (N'" & Now & "',N'" & Old_Amount_Cash & "','0','" & Balance_Before & "','" & Balance_After & "',
             'Return RV',@Client_ID,@Ref_NO,'3','0','0','" & Balance_Before_Gold & "','" & Balance_Before_Gold & "')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Writes the new money balance computed above and stamps Last_Transaction_Date.
                ' Account_Balance_Gold is not touched in this branch.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "',account_balance = '" & Balance_After & "'  where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                '3.UPDATE SAFE
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Funds holds one snapshot row per change, and the row with the highest ID is the
                ' current till. The tablockx and holdlock hints take an exclusive table lock that
                ' lasts until Commit or Rollback, so two concurrent reversals cannot both build a
                ' snapshot from the same latest row. Only row 0 of the up to five rows returned is
                ' used.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT_FUNDS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_FUNDS)
                DG_Drop.DataSource = DT_FUNDS
                ' DG_Drop column positions follow the SELECT list: 0 Safe_Usd, 1 Safe_Gold_18K, 2
                ' 21K, 3 14K, 4 24K, 5 995, 6 Cashier_Usd, 7 Safe_Cheques, 8 Cashier_Cheques, 9
                ' 22K and 10 Safe_Secondary. Changing the SELECT means changing these indices to
                ' match.
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString
                Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                ' Cashier_Usd is the only figure that changes. Every other column is copied
                ' forward into the new snapshot, and Safe_Gold_Before, which holds the 18K value,
                ' goes back into Safe_Gold_18K.
                Cashier_Usd_After = CDbl(Cashier_Usd_Before) - CDbl(Old_Amount_Cash)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before
                ' Appends a new snapshot instead of updating the old one, so earlier rows stay as
                ' history and the next reader's ORDER BY ID DESC picks up this row. Modified_By
                ' receives the login name in upper case.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_After & "','" & Safe_Gold_21K & "','" & Safe_Gold_22K & "','" & Safe_Gold_14K & "','" & Safe_Gold_24K & "','" & Safe_Gold_995 & "','" & Cashier_Usd_After & "','" & Safe_Cheques_After & "','" & Cashier_Cheques_After & "','" & Now & "',@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                ' Fund_Statement row for the cashier MONEY account. The refund is the Credit, and
                ' balance_before and balance_after are the Cashier_Usd values used in the
                ' snapshot. Employee here is the login name as typed, not upper-cased.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & Cashier_Usd_Before & "','" & Cashier_Usd_After & "','Cashier','Client Return RV',N'MONEY',@Ref_NO,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                ' A voucher without a warehouse is charged to the main form's default warehouse.
                If Old_Warehouse = "" Then
                    Old_Warehouse = Frm_Main.Default_Warehouse.ToString
                End If

                '4.REVOKE WAREHOUSES FUNDS
                Dim DT_WH As New DataTable
                ' Looks the warehouse up by name among rows whose delete_Flag is '0'. Rows(0)
                ' throws when none match, which rolls back the whole reversal, including the
                ' cancel flag. When several rows match, only the first is used.
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary
            from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Old_Warehouse)
                adp = New SqlDataAdapter(cmd)
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_WH)
                WH_ID = DT_WH.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = DT_WH.Rows(0).ItemArray(3)
                ' Unless Secondary_Currency_Warehouse_Funds is "1", the full cash amount comes off
                ' Account_USD, and Account_Cheques is rewritten with its current value.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.ToString.Trim() <> "1" Then
                    ' Example: Account_USD 3000 minus a 250 cash amount gives 2750, which is
                    ' logged as after-balance and then stored.
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(Old_Amount_Cash)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before

                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Cancel Client RV',N'MONEY',@Ref_NO,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                    cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                    cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                    ' Persists the warehouse balances by the ID read above. Account_Secondary is
                    ' left as it is on this path.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',Account_Cheques='" & WH_Account_Cheques_After & "' where id ='" & WH_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                Else
                    ' In split mode, Main_Amount comes off Account_USD and Secondary_Amount comes
                    ' off Account_Secondary. Example: Main_Amount 100 and Secondary_Amount 50
                    ' against balances of 3000 and 800 give 2900 and 750. A blank value in either
                    ' cell makes CDbl throw, and the reversal rolls back.
                    WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) - CDbl(Old_Secondary)
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(Old_Amount_Cash_Main)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before
                    ' Statement rows are written only for the parts that are positive, so a
                    ' voucher paid in a single currency gets one row. The Setup_Warehouses update
                    ' below still rewrites all three columns.
                    If CDbl(Old_Amount_Cash_Main) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash_Main & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Cancel Client RV',N'MONEY',@Ref_NO,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                        cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                        cmd.Transaction = Transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' The secondary part is logged under the account label MONEY SECONDARY, with
                    ' the Account_Secondary balances around it.
                    If CDbl(Old_Secondary) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Secondary & "','" & WH_Account_Sec_Before & "','" & WH_Account_Sec_After & "','Cashier','Cancel Client RV',N'MONEY SECONDARY',@Ref_NO,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                        cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                        cmd.Transaction = Transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' Stores both currency balances and the unchanged cheque balance in one
                    ' statement, keyed by the warehouse ID.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',
                        Account_Secondary='" & WH_Account_Sec_After & "',
                        Account_Cheques='" & WH_Account_Cheques_After & "' where id ='" & WH_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                End If

            ElseIf Old_Payment_Method_Cash = "CREDIT CARD" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance,Account_Balance_Gold from clients where id=@Client_ID"
                ' CREDIT CARD raises the client balance exactly as CASH does. Instead of the till,
                ' though, the bank account linked to the payment is reduced by the amount left
                ' after the card fee. No Funds or warehouse rows are written.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString

                '2.UPDATE CLIENT BALANCE ACCORDING TO VOUCHER
                Balance_After = CDbl(Balance_Before) + CDbl(Old_Amount_Cash)
                ' As in the CASH branch, the gold balance is carried through, and both gram
                ' balance columns of the statement get Balance_Before_Gold.
                Balance_Before_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                Balance_After_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
            Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (N'" & Now & "',N'" & Old_Amount_Cash & "','0','" & Balance_Before & "','" & Balance_After & "'
             ,'Return RV',@Client_ID,@Ref_NO,'3','0','0',
             '" & Balance_Before_Gold & "','" & Balance_Before_Gold & "')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Writes the new money balance for the client, leaving the gold balance untouched.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "',account_balance = '" & Balance_After & "'  where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                '3.UPDATE BANK ACCOUNT
                Dim DT_BANK As New DataTable
                ' The bank account comes from the payment row's A_ID, read inside the transaction
                ' rather than from the grid.
                sql = "Select A_ID from client_payment_Details where id =@Old_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Old_ID", Old_ID)
                adp = New SqlDataAdapter(cmd)
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_BANK)
                DG_Drop.DataSource = DT_BANK
                A_ID = DG_Drop(0, 0).Value.ToString
                ' A null A_ID reads back as an empty string, and then no bank account is adjusted.
                ' The client-side changes above still commit in that case.
                If A_ID <> "" Then
                    Dim DT_ACC As New DataTable
                    sql = " Select Balance from Setup_accounts where id ='" & A_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    cmd.Transaction = Transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_ACC)
                    DG_TEMP.DataSource = DT_ACC
                    ' DG_TEMP is a second scratch grid. Cell (0,0) holds the account's Balance
                    ' before the reversal.
                    Bank_Balance_Before = DG_TEMP(0, 0).Value.ToString
                    Dim DT_Card_Rate As New DataTable
                    sql = "Select Rate from Setup_Cards_Type where A_ID='" & A_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    cmd.Transaction = Transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_Card_Rate)
                    DG_TEMP.DataSource = DT_Card_Rate
                    ' Takes Rate from the first Setup_Cards_Type row for this account and uses it
                    ' as a percentage in the next line.
                    Card_Rate = DG_TEMP(0, 0).Value.ToString
                    ' The net amount is the gross amount minus gross times Rate percent. Example:
                    ' 200 at Rate 3 gives 200 - 6 = 194, and a bank balance of 10000 then becomes
                    ' 9806. A blank Rate makes CDbl throw and rolls back the reversal.
                    Dim Amount As String = CDbl(Old_Amount_Cash) - (CDbl(Old_Amount_Cash) * 0.01 * CDbl(Card_Rate))
                    Bank_Balance_After = CDbl(Bank_Balance_Before) - CDbl(Amount)
                    sql = "Update Setup_Accounts set balance= '" & Bank_Balance_After & "' where id= '" & A_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                    ' Bank_History records the net amount as Credit, with the bank balances around
                    ' it. S_ID holds the client ID and R_ID the voucher reference, while
                    ' Warehouse, Remarks and Notes are written empty.
                    sql = " Insert Into Bank_History (Name,Employee,warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Client_Name,@User,'','',N'" & Now & "','0','" & Amount & "','" & Bank_Balance_Before & "','" & Bank_Balance_After & "','Return RV',@Client_ID,@Ref_NO,'" & A_ID & "','')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                    cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                End If
            ElseIf Old_Payment_Method_Cash = "CHEQUE" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance from clients where id=@Client_ID"
                ' CHEQUE raises the client balance by the amount and lowers Cashier_Cheques and
                ' the warehouse's Account_Cheques by it, while cash figures are carried unchanged.
                ' Only account_balance is selected here, so the statement row below leaves out the
                ' gram columns.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString
                '2.UPDATE CLIENT BALANCE ACCORDING TO VOUCHER
                Balance_After = CDbl(Balance_Before) + CDbl(Old_Amount_Cash)
                ' Same money statement row as the other branches, but without Debit_Grams,
                ' Credit_Grams or gram balances.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (N'" & Now & "',N'" & Old_Amount_Cash & "','0','" & Balance_Before & "','" & Balance_After & "','Return RV',@Client_ID,@Ref_NO,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Stores the raised balance and the transaction date for the client.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "',account_balance = '" & Balance_After & "'  where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                '3.UPDATE SAFE
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, 
Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Same locked read of the latest Funds snapshot as in the CASH branch, with the
                ' same column positions.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT_FUNDS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_FUNDS)
                DG_Drop.DataSource = DT_FUNDS
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString
                Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                ' Cashier_Usd is carried over unchanged on this path.
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                ' Cashier_Cheques is the only snapshot figure that changes. Example: 1200 minus a
                ' 300 cheque gives 900.
                Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) - CDbl(Old_Amount_Cash)
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_After & "','" & Safe_Gold_21K & "','" & Safe_Gold_22K & "','" & Safe_Gold_14K & "','" & Safe_Gold_24K & "','" & Safe_Gold_995 & "','" & Cashier_Usd_After & "','" & Safe_Cheques_After & "','" & Cashier_Cheques_After & "','" & Now & "',@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                ' Logs the CHEQUES account with the cashier cheque balances as before and after,
                ' using the login name as typed.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & Cashier_Cheques_Before & "','" & Cashier_Cheques_After & "','Cashier','Client Return RV',N'CHEQUES',@Ref_NO,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                ' Falls back to the default warehouse when the voucher has none.
                If Old_Warehouse = "" Then
                    Old_Warehouse = Frm_Main.Default_Warehouse.ToString
                End If

                '4.REVOKE WAREHOUSES FUNDS
                Dim DT_WH As New DataTable
                ' Same lookup by warehouse name among rows not flagged deleted; a missing match
                ' rolls everything back.
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Old_Warehouse)
                adp = New SqlDataAdapter(cmd)
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_WH)
                WH_ID = DT_WH.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = DT_WH.Rows(0).ItemArray(3)
                ' Account_USD is rewritten with its current value and only Account_Cheques drops.
                ' This branch has no split between main and secondary currency.
                WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) - CDbl(Old_Amount_Cash)

                ' The warehouse statement logs the cheque balances under account CHEQUES. Employee
                ' here is not upper-cased, unlike the money rows of the other warehouse paths.
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,'" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & WH_Account_Cheques_Before & "','" & WH_Account_Cheques_After & "','Cashier','Cancel Client RV',N'CHEQUES',@Ref_NO,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                ' Persists both warehouse columns for the ID read above.
                sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',Account_Cheques='" & WH_Account_Cheques_After & "' where id ='" & WH_ID & "'"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
            ElseIf Old_Payment_Method_Cash = "GOLD" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance,Account_Balance_Gold from clients where id=@Client_ID"
                ' GOLD leaves the money balance as it is and raises the client's gold balance by
                ' Amount_Gold grams. The safe's 995 gold figure falls by the same grams, and no
                ' warehouse accounts change.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString


                Balance_After = Balance_Before
                Balance_Before_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                ' Example: a gold balance of 40.5 grams and an Amount_Gold of 12.25 give 52.75.
                Balance_After_Gold = CDbl(DG_Drop("Account_Balance_Gold", 0).Value.ToString) + CDbl(Old_Amount_Gold)
                ' The money Debit is '0', and the grams go into Debit_Grams, with the gram
                ' balances before and after around them.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                Reference,C_ID,R_ID,Priority,
                Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (N'" & Now & "',
             '0','0','" & Balance_Before & "','" & Balance_After & "',
             'Return RV',@Client_ID,@Ref_NO,'3',
            N'" & Old_Amount_Gold & "','0','" & Balance_Before_Gold & "','" & Balance_After_Gold & "')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Writes both balance columns, with account_balance receiving its own unchanged
                ' value.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "',
            account_balance = '" & Balance_After & "',Account_Balance_Gold='" & Balance_After_Gold & "'
            where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                '3.UPDATE SAFE
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Locked read of the latest Funds snapshot, as in the CASH branch.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT_FUNDS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_FUNDS)
                DG_Drop.DataSource = DT_FUNDS
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString

                ' Safe_Gold is rounded to two decimals and takes the place of Safe_Gold_995 in the
                ' new snapshot. Example: 150.456 - 20 gives 130.46. All other columns, Cashier_Usd
                ' included, are copied unchanged.
                Dim Safe_Gold As String = Math.Round(CDbl(Safe_Gold_995) - CDbl(Old_Amount_Gold), 2)
                Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' The new snapshot carries Safe_Gold in the Safe_Gold_995 position and every other
                ' figure as read.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, 
Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,
Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_After & "',
             '" & Safe_Gold_21K & "','" & Safe_Gold_22K & "','" & Safe_Gold_14K & "','" & Safe_Gold_24K & "',
             '" & Safe_Gold & "','" & Cashier_Usd_After & "','" & Safe_Cheques_After & "',
             '" & Cashier_Cheques_After & "','" & Now & "',@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' When Main_Gold_Fund_Type is set, the Account text becomes "Gold " plus that
                ' type, and otherwise it is GOLD 995. In both cases the balances logged are
                ' Safe_Gold_995 before and Safe_Gold after, and Priority is '4' instead of the '3'
                ' used by money rows.
                If Frm_Main.Main_Gold_Fund_Type <> "" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Gold & "','" & Safe_Gold_995 & "','" & Safe_Gold & "','Cashier','Client Return RV',N'Gold " & Frm_Main.Main_Gold_Fund_Type & "',@Ref_NO,'4')"
                Else
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Gold & "','" & Safe_Gold_995 & "','" & Safe_Gold & "','Cashier','Client Return RV',N'GOLD 995',@Ref_NO,'4')"
                End If
                ' Employee is the login name as typed.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

            ElseIf Old_Payment_Method_Cash = "Cash-Gold" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance,Account_Balance_Gold from clients where id=@Client_ID"
                ' Cash-Gold raises the client's money balance by the column 4 amount and carries
                ' the gold balance. In the till, the safe's 995 gold falls by Amount_Gold, and
                ' Cashier_Usd is carried over. No warehouse rows are touched.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString

                '2.UPDATE CLIENT BALANCE ACCORDING TO VOUCHER
                Balance_After = CDbl(Balance_Before) + CDbl(Old_Amount_Cash)
                Balance_Before_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                Balance_After_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                ' Money statement row identical in shape to the CASH branch, with
                ' Balance_Before_Gold in both gram balance columns.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (N'" & Now & "',N'" & Old_Amount_Cash & "','0','" & Balance_Before & "','" & Balance_After & "',
             'Return RV',@Client_ID,@Ref_NO,'3','0','0','" & Balance_Before_Gold & "','" & Balance_Before_Gold & "')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Only account_balance and the transaction date are updated.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "'
                ,account_balance = '" & Balance_After & "'  where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                '3.UPDATE SAFE
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Locked read of the latest Funds snapshot, with the same column positions as the
                ' other branches.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT_FUNDS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_FUNDS)
                DG_Drop.DataSource = DT_FUNDS
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString

                ' Same two-decimal subtraction as the GOLD branch, so Amount_Gold must hold a
                ' number here even though the client side used only the cash amount; a blank cell
                ' makes CDbl throw and rolls back.
                Dim Safe_Gold As String = Math.Round(CDbl(Safe_Gold_995) - CDbl(Old_Amount_Gold), 2)
                Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' Writes the snapshot with the reduced 995 figure and all cash and cheque figures
                ' unchanged.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, 
Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,
Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_After & "',
             '" & Safe_Gold_21K & "','" & Safe_Gold_22K & "','" & Safe_Gold_14K & "','" & Safe_Gold_24K & "',
             '" & Safe_Gold & "','" & Cashier_Usd_After & "','" & Safe_Cheques_After & "',
             '" & Cashier_Cheques_After & "','" & Now & "',@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Fund_Statement label and Priority '4' follow the same rule as the GOLD branch.
                If Frm_Main.Main_Gold_Fund_Type <> "" Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Gold & "','" & Safe_Gold_995 & "','" & Safe_Gold & "','Cashier','Client Return RV',N'Gold " & Frm_Main.Main_Gold_Fund_Type & "',@Ref_NO,'4')"
                Else
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Gold & "','" & Safe_Gold_995 & "','" & Safe_Gold & "','Cashier','Client Return RV',N'GOLD 995',@Ref_NO,'4')"
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

            ElseIf Old_Payment_Method_Cash = "Gold-Cash" Then
                '1.UPDATE TREASURY
                sql = "Select account_balance,Account_Balance_Gold from clients where id=@Client_ID"
                ' Gold-Cash raises the client's gold balance by Amount_Gold and carries the money
                ' balance. In the till, Cashier_Usd falls by the cash amount, and the warehouse
                ' money accounts are reduced exactly as in the CASH branch.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT_CLIENTS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_CLIENTS)
                DG_Drop.DataSource = DT_CLIENTS
                Balance_Before = DG_Drop(0, 0).Value.ToString
                Balance_After = Balance_Before


                Balance_Before_Gold = DG_Drop("Account_Balance_Gold", 0).Value.ToString
                Balance_After_Gold = CDbl(DG_Drop("Account_Balance_Gold", 0).Value.ToString) + CDbl(Old_Amount_Gold)
                ' The grams go into Debit_Grams, with the gold balance before and after, and the
                ' money Debit is '0'.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,
                Reference,C_ID,R_ID,Priority,
                Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (N'" & Now & "',
             '0','0','" & Balance_Before & "','" & Balance_After & "',
             'Return RV',@Client_ID,@Ref_NO,'3',
            N'" & Old_Amount_Gold & "','0','" & Balance_Before_Gold & "','" & Balance_After_Gold & "')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Writes both balance columns; account_balance gets back its own value.
                sql = "Update Clients set Last_Transaction_Date='" & Now & "',
            account_balance = '" & Balance_After & "',Account_Balance_Gold='" & Balance_After_Gold & "'
            where id= @Client_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", Old_Client_ID)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()

                '3.UPDATE SAFE
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Locked read of the latest Funds snapshot, with the same column positions as the
                ' other branches.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DT_FUNDS As New DataTable
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_FUNDS)
                DG_Drop.DataSource = DT_FUNDS
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString
                Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                ' Example: Cashier_Usd 5000 and a cash amount of 250 give 4750. Every gold column,
                ' including Safe_Gold_995, is copied unchanged.
                Cashier_Usd_After = CDbl(Cashier_Usd_Before) - CDbl(Old_Amount_Cash)


                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before
                ' Appends the new snapshot with only Cashier_Usd changed.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_After & "','" & Safe_Gold_21K & "','" & Safe_Gold_22K & "','" & Safe_Gold_14K & "','" & Safe_Gold_24K & "','" & Safe_Gold_995 & "','" & Cashier_Usd_After & "','" & Safe_Cheques_After & "','" & Cashier_Cheques_After & "','" & Now & "',@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()
                ' Logs the MONEY account with the Cashier_Usd balances as before and after.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User,@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & Cashier_Usd_Before & "','" & Cashier_Usd_After & "','Cashier','Client Return RV',N'MONEY',@Ref_NO,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                cmd.Transaction = Transaction
                cmd.ExecuteNonQuery()


                ' Falls back to the default warehouse when the voucher has none.
                If Old_Warehouse = "" Then
                    Old_Warehouse = Frm_Main.Default_Warehouse.ToString
                End If

                '4.REVOKE WAREHOUSES FUNDS
                Dim DT_WH As New DataTable
                ' Same lookup as the CASH branch. Rows(0) throws when no active warehouse has this
                ' name, which rolls everything back.
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary
            from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Old_Warehouse)
                adp = New SqlDataAdapter(cmd)
                cmd.Transaction = Transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_WH)
                WH_ID = DT_WH.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = DT_WH.Rows(0).ItemArray(3)
                ' Same choice as the CASH branch: either the whole cash amount comes off
                ' Account_USD, or the main and secondary parts come off their own accounts.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.ToString.Trim() <> "1" Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(Old_Amount_Cash)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before

                    ' One MONEY statement row for the full cash amount, with Account_USD balances
                    ' around it.
                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Cancel Client RV',N'MONEY',@Ref_NO,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                    cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                    cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                    ' Persists Account_USD and the unchanged Account_Cheques.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',Account_Cheques='" & WH_Account_Cheques_After & "' where id ='" & WH_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()

                Else
                    ' Split amounts as in the CASH branch. Example: Main_Amount 100 and
                    ' Secondary_Amount 50 against 3000 and 800 give 2900 and 750.
                    WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) - CDbl(Old_Secondary)
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(Old_Amount_Cash_Main)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before
                    ' A statement row is written only for a positive part, while the update below
                    ' always rewrites all three columns.
                    If CDbl(Old_Amount_Cash_Main) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Amount_Cash_Main & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Cancel Client RV',N'MONEY',@Ref_NO,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                        cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                        cmd.Transaction = Transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' The secondary part is logged under MONEY SECONDARY.
                    If CDbl(Old_Secondary) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@User, '" & WH_ID & "',@Client_Name,N'" & Entry_Date & "','0','" & Old_Secondary & "','" & WH_Account_Sec_Before & "','" & WH_Account_Sec_After & "','Cashier','Cancel Client RV',N'MONEY SECONDARY',@Ref_NO,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
                        cmd.Parameters.AddWithValue("@Client_Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Ref_NO", Old_Ref_NO)
                        cmd.Transaction = Transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' Stores both currency balances and the carried cheque balance in one
                    ' statement.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',
                        Account_Secondary='" & WH_Account_Sec_After & "',
                        Account_Cheques='" & WH_Account_Cheques_After & "' where id ='" & WH_ID & "'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = Transaction
                    cmd.ExecuteNonQuery()
                End If
            End If
            ' Commit makes every write above permanent together. An exception raised by Commit
            ' itself also lands in the catch block.
            Transaction.Commit()
        Catch ex As Exception
            ' After Commit or Rollback, a SqlTransaction's Connection is Nothing, so this guard
            ' rolls back only a transaction still in progress. The close here and the one in
            ' Finally each check the state first, so only the first one acts.
            If Transaction IsNot Nothing AndAlso Transaction.Connection IsNot Nothing Then Transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            ' Marks the failure so the success message below is suppressed, leaving the user with
            ' only the failure message.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on every path, so the connection is closed after a commit too.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Reached both after a successful commit and after a handled failure; only the success
        ' path still holds "0".
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Adjusted Successfully", MsgBoxStyle.Information, "")
        End If

    End Sub

End Class
