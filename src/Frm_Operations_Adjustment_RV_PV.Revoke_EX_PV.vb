' Reverses a recorded expense payment voucher chosen in the DG grid, inside one SQL Server
' transaction on the form's shared connection. The selected row supplies the payment ID, the
' amount, the payment title (Cash, Expense or Cheque), the account type that paid it and the
' warehouse. The payment detail is flagged cancelled, the amount is credited back to the
' Other_Accounts account, and it is returned to the fund that paid it: the warehouse fund, the
' newest Funds snapshot for cashier or safe, or, on the cheque path, a bank account in
' Setup_accounts. Each balance change is written both as an updated balance and as a statement row
' with before and after values. Query results are read through the hidden grids DG_Drop and
' DG_TEMP, and balances travel through form-level fields shared with the rest of this partial
' class.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form


    ' WH variables

    Public Sub Revoke_EX_PV()


        ' Every value comes from the first selected row by column position, so the grid's column
        ' order is a precondition: 1 payment detail ID, 2 cashier name, 4 amount, 5 paying account
        ' type, 6 title, 7 Other_Accounts ID, 8 voucher number, 9 bank account ID, 10 warehouse
        ' name. These reads run before the Try, so an exception here, such as having no selected
        ' row, reaches the caller without a transaction being opened or the failure message being
        ' shown.
        Dim Ex_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim Ex_Amount = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim Account_Type = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim title = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim exp_id = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim doc_num = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim a_id = DG.Item(9, DG.SelectedRows.Item(0).Index).Value.ToString()
        ' Entry_Date is a form-level field that stamps the warehouse and fund statement rows,
        ' while Other_Account_Statement and Bank_History rows take a fresh CStr(Now()) at insert
        ' time.
        Entry_Date = Now()
        Dim WH = DG.Item(10, DG.SelectedRows.Item(0).Index).Value.ToString()

        ' Set again here, so this later value is the one every insert below uses.
        Entry_Date = Now()

        Dim Cashier_name = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString()
        ' The split amounts are read by column name rather than by position. They are used only
        ' when the secondary-currency setting is "1": the main part then goes to the USD fund and
        ' the secondary part to the secondary fund.
        Dim Ex_Amount_Sec = DG.Item("Secondary_Amount", DG.SelectedRows.Item(0).Index).Value.ToString()
        Dim Ex_Amount_main = DG.Item("Main_Amount", DG.SelectedRows.Item(0).Index).Value.ToString()
        Try
            ' A transaction is begun only when this method opens the connection itself. If con is
            ' already open, the form's existing transaction field is used as it stands, and every
            ' command below is enlisted in it.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If
            ' Reset before any write. The catch sets it to "1", and the check after the Try uses
            ' it to decide whether the success message is shown.
            Transaction_Failed = "0"


            ' Marks the payment detail row as cancelled. This runs for every title, so a title
            ' other than Cash, Expense or Cheque ends with only this update committed.
            sql = "Update Expense_Payment_Details set Cancel_Flag='1' where ID =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Ex_ID)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Cash and Expense share one path that returns money to the currency funds. Cheque has
            ' its own path, which returns the amount to the cheque funds or to a bank account.
            If title = "Cash" Or title = "Expense" Then

                ' The current balance of the Other_Accounts row is read through the hidden DG_Drop
                ' grid at cell (0,0). If the ID matches no row, that read throws and the catch
                ' rolls every step back.
                sql = "Select account_balance from Other_Accounts where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", exp_id)
                adp = New SqlDataAdapter(cmd)
                Dim DT = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                DG_Drop.DataSource = DT
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString()
                ' Reversing the payment adds the amount back: a balance of 500 with an amount of
                ' 120 gives 620. Both operands pass through CDbl, so the grid text must parse as a
                ' number in the current culture.
                Balance_After = CDbl(Balance_Before) + CDbl(Ex_Amount)

                ' The return is recorded as a credit equal to the amount, with the account ID as
                ' S_ID and the voucher number as R_ID, so the account history can be traced back
                ' to this voucher.
                sql = " Insert Into Other_Account_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Return PV',@S_ID,@R_ID,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Credit", Ex_Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", exp_id)
                cmd.Parameters.AddWithValue("@R_ID", doc_num)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' The stored balance is overwritten with the computed value. The read above and
                ' this write must stay in the same transaction for the logged before and after
                ' figures to match the stored balance.
                sql = "Update Other_Accounts set account_balance = @Balance  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance", Balance_After)
                cmd.Parameters.AddWithValue("@ID", exp_id)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Bank-account payments are not returned to a warehouse fund; only the other
                ' account types reach the warehouse update.
                If Account_Type <> "Bank Account" Then

                    ' An empty warehouse cell falls back to the application's default warehouse.
                    If WH = "" Then
                        WH = Frm_Main.Default_Warehouse.ToString()
                    End If

                    ' Only warehouses not flagged deleted match. Rows(0) is taken, so a missing
                    ' warehouse throws and rolls back, and when names are duplicated the first row
                    ' returned is used.
                    sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", WH)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt3 = New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt3)
                    ' These form-level warehouse fields feed the after-balance calculations and
                    ' the statement rows in the branches below.
                    WH_ID = dt3.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = dt3.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = dt3.Rows(0).ItemArray(2)
                    ' The secondary balance is read even when the split setting is off. In that
                    ' case it stays unchanged, because that branch never writes Account_Secondary.
                    WH_Account_Sec_Before = dt3.Rows(0).ItemArray(3)


                    'If the return is split between main and secondary currency, return it to both fund accounts. If not, return the amount of the currency that the original transaction used back to the fund.
                    If Frm_Main.Secondary_Currency_Warehouse_Funds.ToString().Trim() <> "1" Then
                        'Secondary feature is NOT used for this warehouse
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(Ex_Amount)
                        ' Cheques are carried over unchanged so that the update below can write
                        ' both columns in a single statement.
                        WH_Account_Cheques_After = WH_Account_Cheques_Before

                        ' Writes one MONEY statement row for the full amount, recorded as a debit
                        ' to the warehouse fund with the USD before and after balances.
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Cancel Expense PV',N'MONEY',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                        cmd.Parameters.AddWithValue("@Name", Cashier_name)
                        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                        cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_USD_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Notes", doc_num)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Writes the new USD balance and the unchanged cheque balance back to the
                        ' warehouse row found by ID.
                        sql = "Update Setup_Warehouses set Account_USD=@Account_USD,Account_Cheques=@Account_Cheques where id =@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@ID", WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        'Secondary feature used for this warehouse
                        WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) + CDbl(Ex_Amount_Sec)
                        ' With the split enabled, each currency part goes to its own fund. For
                        ' example, main 80 and secondary 20000 move USD from 1000 to 1080 and the
                        ' secondary fund from 50000 to 70000.
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(Ex_Amount_main)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before


                        ' A part of zero writes no statement row. The amounts are grid text
                        ' compared with a number, which VB converts for a numeric comparison.
                        If Ex_Amount_main > 0 Then
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Cancel Expense PV',N'MONEY',@Notes,'3')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                            cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                            cmd.Parameters.AddWithValue("@Name", Cashier_name)
                            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                            cmd.Parameters.AddWithValue("@Debit", Ex_Amount_main)
                            cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_USD_Before)
                            cmd.Parameters.AddWithValue("@Balance_After", WH_Account_USD_After)
                            cmd.Parameters.AddWithValue("@Notes", doc_num)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                        ' The secondary part is logged against the MONEY SECONDARY account, using
                        ' the secondary before and after balances.
                        If Ex_Amount_Sec > 0 Then
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Cancel Expense PV',N'MONEY SECONDARY',@Notes,'3')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                            cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                            cmd.Parameters.AddWithValue("@Name", Cashier_name)
                            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                            cmd.Parameters.AddWithValue("@Debit", Ex_Amount_Sec)
                            cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_Sec_Before)
                            cmd.Parameters.AddWithValue("@Balance_After", WH_Account_Sec_After)
                            cmd.Parameters.AddWithValue("@Notes", doc_num)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                        ' All three warehouse balances are written even when one part was zero,
                        ' because that part's after value already equals its before value.
                        sql = "Update Setup_Warehouses set Account_USD=@Account_USD,   Account_Secondary=@Account_Secondary,Account_Cheques=@Account_Cheques where id =@ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Account_Secondary", WH_Account_Sec_After)
                        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@ID", WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If

                ' Funds is kept as a series of full snapshots, and the newest row by ID holds the
                ' current balances; only row 0 is used. TABLOCKX with HOLDLOCK keeps an exclusive
                ' table lock until the transaction ends, so no other writer can insert a snapshot
                ' between this read and the insert below.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, 
                Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K ,Safe_Secondary from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                dt = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Drop.DataSource = dt


                ' Columns are picked by their position in the select list: 0 safe USD, 1 to 5 and
                ' 9 the gold balances, 6 cashier USD, 7 safe cheques, 8 cashier cheques, 10 safe
                ' secondary.
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString()
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString()
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString()
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString()
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString()
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString()
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString()
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString()

                ' Only Cashier and Safe add a new snapshot. Any other account type leaves Funds
                ' unchanged, though the lock taken above is still held until the transaction ends.
                If Account_Type = "Cashier" Then
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString()
                    ' The cashier's USD balance grows by the full amount, for example 2000 + 120 =
                    ' 2120. Every other column is copied from the current snapshot.
                    Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(Ex_Amount)

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString()
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString()
                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    ' The new snapshot repeats every unchanged balance because readers take only
                    ' the newest row. A balance omitted here would not carry forward into the
                    ' current state.
                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_22K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Logs the debit against the cashier's USD balance, with source Cashier and
                    ' the voucher number in Notes.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Notes", doc_num)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Account_Type = "Safe" Then
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString()
                    Cashier_Usd_After = Cashier_Usd_Before
                    ' For the safe, the amount is added to safe USD and the cashier balance is
                    ' copied unchanged.
                    Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(Ex_Amount)
                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString()
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString()
                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_22K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Has the same statement shape as the cashier case, but with source Safe and
                    ' the safe USD before and after balances.
                    sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Safe_Usd_After)
                    cmd.Parameters.AddWithValue("@Notes", doc_num)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
            ElseIf title = "Cheque" Then

                ' The cheque path credits the Other_Accounts balance exactly as the cash path
                ' does.
                sql = "Select account_balance from Other_Accounts where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", exp_id)
                adp = New SqlDataAdapter(cmd)
                Dim DT = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                DG_Drop.DataSource = DT
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString()
                Balance_After = CDbl(Balance_Before) + CDbl(Ex_Amount)

                sql = " Insert Into Other_Account_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Return PV',@S_ID,@R_ID,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Credit", Ex_Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", exp_id)
                cmd.Parameters.AddWithValue("@R_ID", doc_num)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = "Update Other_Accounts set account_balance = @Balance  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance", Balance_After)
                cmd.Parameters.AddWithValue("@ID", exp_id)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' As on the cash path, bank-account payments are not returned to a warehouse.
                If Account_Type <> "Bank Account" Then

                    If WH = "" Then
                        WH = Frm_Main.Default_Warehouse.ToString()
                    End If

                    ' Only the ID, USD and cheque columns are read here; the cheque path never
                    ' touches the secondary balance.
                    sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", WH)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt3 = New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt3)
                    WH_ID = dt3.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = dt3.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = dt3.Rows(0).ItemArray(2)

                    WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                    ' The amount returns to the warehouse cheque balance while USD stays as it
                    ' was. For example, cheques of 300 with an amount of 120 become 420.
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(Ex_Amount)

                    ' Logged under the CHEQUES account, with the warehouse cheque balances as the
                    ' before and after values.
                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Cancel Expense PV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_Cheques_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", WH_Account_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", doc_num)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD,Account_Cheques=@Account_Cheques where id =@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                    cmd.Parameters.AddWithValue("@ID", WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                End If


                ' Repeats the same locked read of the newest Funds snapshot as the cash path.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K ,Safe_Secondary from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                dt = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Drop.DataSource = dt


                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString()
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString()
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString()
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString()
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString()
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString()
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString()
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString()

                If Account_Type = "Cashier" Then
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString()
                    Cashier_Usd_After = Cashier_Usd_Before


                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString()
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString()
                    Safe_Cheques_After = Safe_Cheques_Before
                    ' For a cheque paid by the cashier, only the cashier cheque balance grows;
                    ' cashier USD and every safe balance are copied.
                    Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(Ex_Amount)

                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_22K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Logs against the cashier's cheque balances under the CHEQUES account.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return PV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", doc_num)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Account_Type = "Safe" Then
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString()
                    Cashier_Usd_After = Cashier_Usd_Before
                    Safe_Usd_After = Safe_Usd_Before
                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString()
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString()
                    ' For the safe, only the safe cheque balance grows; all other columns are
                    ' copied into the new snapshot.
                    Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(Ex_Amount)
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_22K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Logs with source Safe, using the safe cheque balances as the before and
                    ' after values.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return PV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", doc_num)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    '===========================For Bank Accounts===========================================================
                ElseIf Account_Type = "Bank Account" Then

                    ' Bank-account cheques return to the Setup_accounts row whose ID comes from
                    ' grid column 9, and the balance is read through the hidden DG_TEMP grid. This
                    ' case exists only on the cheque path.
                    sql = " Select Balance from Setup_accounts where ID =@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", a_id)
                    adp = New SqlDataAdapter(cmd)
                    Dim DTbefore = New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DTbefore)
                    DG_TEMP.DataSource = DTbefore


                    A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString()
                    ' For example, a balance of 10000 with an amount of 120 becomes 10120.
                    A_Balance_After = CDbl(A_Balance_Before) + CDbl(Ex_Amount)


                    ' The bank history row records a debit equal to the amount, with empty
                    ' warehouse and remarks, the Other_Accounts ID as S_ID, the voucher number as
                    ' R_ID and the bank account as A_ID.
                    sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,@Employee,'','',@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Supp Return PV',@S_ID,@R_ID,@A_ID)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Name", Cashier_name)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit", Ex_Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", A_Balance_After)
                    cmd.Parameters.AddWithValue("@S_ID", exp_id)
                    cmd.Parameters.AddWithValue("@R_ID", doc_num)
                    cmd.Parameters.AddWithValue("@A_ID", a_id)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Overwrites the stored bank balance with the computed value, inside the same
                    ' transaction as the read above.
                    sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance", A_Balance_After)
                    cmd.Parameters.AddWithValue("@ID", a_id)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            End If

            ' The commit is reached only after every write on the chosen path has run. Until then
            ' the Funds table lock, if it was taken, stays held.
            transaction.Commit()
        Catch ex As Exception
            ' After a commit or rollback a SqlTransaction's Connection is Nothing, so this check
            ' skips the rollback when the transaction has already finished or was never begun.
            If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                transaction.Rollback()

            End If
            ' The connection is closed here and again in Finally; calling Close more than once
            ' raises no exception.
            If con.State = ConnectionState.Open Then con.Close()

            ' Marks the failure so that the success message after the Try is skipped.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on both success and failure, so the next call finds the connection closed and
            ' begins a new transaction.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Adjusted Successfully", MsgBoxStyle.Information, "")
        End If
    End Sub
End Class
