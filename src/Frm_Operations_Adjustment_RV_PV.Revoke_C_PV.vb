' Cancels a client PV entry picked from a grid and reverses its money movements inside one SQL
' Server transaction. Revoke_C_PV reads the entry from the selected row of DG and marks it
' cancelled. It then lowers the client's balance and adds the amount back to the holding that paid
' it: warehouse cash or cheques, the cashier or safe totals in Funds, or a bank account. Current
' balances are loaded into form-level fields, partly by binding query results to the DG_Drop and
' DG_TEMP grids, and each change is written both as a new balance and as a statement row with
' before and after values. An exception inside the transaction rolls back every write and shows a
' failure message, and success is announced only after commit.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on the first selected row of DG, so one row must be selected. The grid reads come
    ''' before the Try, so an empty selection or a missing column raises an exception to the caller
    ''' instead of showing the failure message. Column positions used are 1 ID, 2 client name, 4
    ''' amount, 5 account, 6 method, 7 client id, 8 RID, 9 A_ID and 10 warehouse.
    ''' </summary>
    Public Sub Revoke_C_PV()
        ' Every value is kept as text. Later arithmetic depends on implicit VB conversion or CDbl,
        ' so a non-numeric Amount fails inside the Try and rolls the whole operation back.
        Dim ID As String = DG(1, DG.SelectedRows(0).Index).Value.ToString
        Dim Amount As String = DG(4, DG.SelectedRows(0).Index).Value.ToString
        Dim Account As String = DG(5, DG.SelectedRows(0).Index).Value.ToString
        Dim Method As String = DG(6, DG.SelectedRows(0).Index).Value.ToString
        Dim CID As String = DG(7, DG.SelectedRows(0).Index).Value.ToString
        Dim RID As String = DG(8, DG.SelectedRows(0).Index).Value.ToString
        Dim A_ID As String = DG(9, DG.SelectedRows(0).Index).Value.ToString
        Dim Warehouse As String = DG(10, DG.SelectedRows(0).Index).Value.ToString
        ' These two amounts are read by column name. They matter only on the cash path when
        ' Frm_Main.Secondary_Currency_Warehouse_Funds is "1", where they replace Amount as the
        ' warehouse increments.
        Dim WH_Account_Sec As String = DG("Secondary_Amount", DG.SelectedRows(0).Index).Value.ToString
        Dim WH_Account_USD As String = DG("Main_Amount", DG.SelectedRows(0).Index).Value.ToString
        ' Entry_Date is fixed once and reused by every warehouse and fund statement row. The
        ' client statement, bank history, last-transaction and last-modified values each take a
        ' fresh CStr(Now) at insert time instead.
        Entry_Date = Now
        Client_Name = DG(2, DG.SelectedRows(0).Index).Value.ToString
        Try
            'Start Transaction
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction
            ' Transaction_Failed is the outcome flag checked after the Try block, and it stays "0"
            ' only if Commit is reached.
            Transaction_Failed = "0"

            ' The cancel flag is set first and for every Method. When Method is neither "Cash" nor
            ' "Cheque", this is the only change that gets committed.
            sql = "Update Client_PV_Details set Cancel_Flag='1' where ID =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            'Cash:
            If Method = "Cash" Then
                'Update Client Account:
                sql = "Select account_balance from clients where id=@CID"
                ' Client balance step: the current account_balance for CID is loaded, Amount is
                ' subtracted, a statement row is added and the new balance is stored.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@CID", CID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Drop.DataSource = dt
                ' DG_Drop serves only as a reader here. Binding dt to it and reading cell (0,0)
                ' takes account_balance from the first result row.
                Balance_Before = DG_Drop(0, 0).Value.ToString ' Balance Before
                ' Subtracting text from text makes VB convert both to numbers. For example, a
                ' balance of 500 and an Amount of 200 give 300.
                Balance_After = Balance_Before - Amount

                ' The statement row records the returned amount as Credit with Debit '0',
                ' reference 'Return PV' and priority '3', and links the client through C_ID and
                ' the entry through R_ID.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before," &
                    "balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before," &
                      "@Balance_After,'Return PV',@CID,@RID,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Credit", Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@CID", CID)
                cmd.Parameters.AddWithValue("@RID", RID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' Stores the same Balance_After used in the statement row, so the client balance
                ' and its latest ledger entry agree. It also refreshes the last-transaction date.
                sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance = @Balance_After" _
                    & "  where id= @CID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@CID", CID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Update Warehouse:
                If Account <> "Bank Account" Then
                    'Client Account == Cash and Warehouse is settled
                    If Warehouse = "" Then
                        ' Warehouse cash is adjusted only when Account is not "Bank Account". A
                        ' blank warehouse on the entry falls back to Frm_Main.Default_Warehouse.
                        Warehouse = Frm_Main.Default_Warehouse.ToString
                    End If
                    ' Only a warehouse row with delete_Flag '0' is read, and Rows(0) is taken. If
                    ' no row matches, an exception is raised and everything rolls back, including
                    ' the cancel flag.
                    sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary 
                    from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT_WH As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT_WH)
                    ' Values are read by position: 0 ID, 1 USD, 2 cheques, 3 secondary. These
                    ' before-values become balance_before in the warehouse statement rows.
                    WH_ID = DT_WH.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                    WH_Account_Sec_Before = DT_WH.Rows(0).ItemArray(3)

                    ' Unless the secondary-currency setting is "1" after trimming, the whole
                    ' Amount returns to the warehouse USD account. Cheques are carried through
                    ' unchanged so the update can write both columns.
                    If Frm_Main.Secondary_Currency_Warehouse_Funds.ToString.Trim <> "1" Then
                        ' For example, USD 1,000 and an Amount of 250 give 1,250, which is logged
                        ' as a 'MONEY' debit of 250 with before 1,000 and after 1,250.
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(Amount)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before

                        ' Warehouse statement rows post the returned money as Debit with Credit
                        ' '0', source 'Cashier', action 'Cancel Client PV', priority '3', and RID
                        ' stored in Notes.
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name," &
                            "Entry_date,Debit,Credit,balance_before,balance_after,Source,Action," &
                              "Account,Notes,Priority)" &
                            " values (@Employee,@WH_ID,@Name," &
                            "@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After," &
                            "'Cashier','Cancel Client PV',N'MONEY',@Notes,'3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                        cmd.Parameters.AddWithValue("@Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                        cmd.Parameters.AddWithValue("@Debit", Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_USD_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Notes", RID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = "Update Setup_Warehouses set Account_USD=@Account_USD,Account_Cheques=@Account_Cheques where id =@WH_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    Else
                        ' With the setting on, each currency grows by its own grid column:
                        ' Main_Amount for USD and Secondary_Amount for secondary. Amount itself is
                        ' not used for the warehouse here.
                        WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) + CDbl(WH_Account_Sec)
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(WH_Account_USD)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before
                        ' Statement rows are written only for positive parts. For example,
                        ' Main_Amount 100 and Secondary_Amount 0 produce one 'MONEY' row, while
                        ' the update below still writes all three balances.
                        If WH_Account_USD > 0 Then
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name," &
                                "Entry_date,Debit,Credit,balance_before,balance_after,Source,Action," &
                                  "Account,Notes,Priority)" &
                                " values (@Employee,@WH_ID,@Name," &
                                "@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After," &
                                "'Cashier','Cancel Client PV',N'MONEY',@Notes,'3')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                            cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                            cmd.Parameters.AddWithValue("@Name", Client_Name)
                            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                            cmd.Parameters.AddWithValue("@Debit", WH_Account_USD)
                            cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_USD_Before)
                            cmd.Parameters.AddWithValue("@Balance_After", WH_Account_USD_After)
                            cmd.Parameters.AddWithValue("@Notes", RID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                        ' The secondary row is logged under account 'MONEY SECONDARY' with the
                        ' secondary before and after values.
                        If WH_Account_Sec > 0 Then
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name," &
                                "Entry_date,Debit,Credit,balance_before,balance_after,Source,Action," &
                                  "Account,Notes,Priority)" &
                                " values (@Employee,@WH_ID,@Name," &
                                "@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After," &
                                "'Cashier','Cancel Client PV',N'MONEY SECONDARY',@Notes,'3')"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                            cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                            cmd.Parameters.AddWithValue("@Name", Client_Name)
                            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                            cmd.Parameters.AddWithValue("@Debit", WH_Account_Sec)
                            cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_Sec_Before)
                            cmd.Parameters.AddWithValue("@Balance_After", WH_Account_Sec_After)
                            cmd.Parameters.AddWithValue("@Notes", RID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                        ' A single update writes USD, secondary and the unchanged cheques balance
                        ' for this warehouse.
                        sql = "Update Setup_Warehouses set Account_USD=@Account_USD,
                        Account_Secondary=@Account_Secondary,
                    Account_Cheques=@Account_Cheques where id =@WH_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                        cmd.Parameters.AddWithValue("@Account_Secondary", WH_Account_Sec_After)
                        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                        cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                End If

                'Update Funds:
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' Funds holds balance snapshots. The newest row by ID is read, and a full new row
                ' is inserted with one total changed. TABLOCKX with HOLDLOCK keeps an exclusive
                ' table lock until commit or rollback, so other locking readers and writers of
                ' Funds wait, and no snapshot can slip in between the read and the insert. Only
                ' the first of the TOP (5) rows is used.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt_Funds As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Funds)
                DG_Drop.DataSource = dt_Funds
                ' DG_Drop columns follow the SELECT list: 0 Safe_Usd, 1 Safe_Gold_18K (kept in
                ' Safe_Gold_Before), 2 21K, 3 14K, 4 24K, 5 995, 6 Cashier_Usd, 7 Safe_Cheques, 8
                ' Cashier_Cheques, 9 22K, 10 Safe_Secondary. Reordering the SELECT changes every
                ' one of these reads.
                Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                Safe_Secondary = DG_Drop(10, 0).Value.ToString

                ' Only "Cashier" and "Safe" write a new snapshot. For any other Account, including
                ' "Bank Account", Funds is read and locked but left unchanged.
                If Account = "Cashier" Then

                    Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                    ' For example, Cashier_Usd 2,000 and an Amount of 300 give 2,300. Every other
                    ' total is copied into the new row as read.
                    Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(Amount)
                    Safe_Gold_After = Safe_Gold_Before
                    Safe_Usd_After = Safe_Usd_Before
                    Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    ' Each snapshot insert lists every tracked total, because a column left out
                    ' would not carry its value forward into the newest row that later reads treat
                    ' as current.
                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K," &
                    "@Safe_Gold_21K,@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd," &
                    "@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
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
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                    ' Modified_By stores the login name in upper case, while the statement rows
                    ' use it as typed.
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The fund statement logs the cashier USD movement as a debit with source
                    ' 'Cashier', action 'Client Return PV', account 'MONEY', and the cashier
                    ' before and after totals.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before," &
                            "balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name," &
                         "@Entry_Date,@Debit,'0',@Balance_Before," &
                              "@Balance_After,'Cashier','Client Return PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Client_Name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Notes", RID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Account = "Safe" Then
                    Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before
                    ' Safe variant: Safe_Usd grows by Amount, while cashier USD, cheques and gold
                    ' are copied forward. The statement row uses source 'Safe' and the Safe_Usd
                    ' before and after pair.
                    Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(Amount)
                    Safe_Gold_After = Safe_Gold_Before
                    Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K," &
                        "@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"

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
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before," &
                                "balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before," &
                                 "@Balance_After,'Safe','Client Return PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", Client_Name)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Amount)
                    cmd.Parameters.AddWithValue("@Balance_Before", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Safe_Usd_After)
                    cmd.Parameters.AddWithValue("@Notes", RID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

                'Cheque Client
            ElseIf Method = "Cheque" Then

                'Update Client Account:
                sql = "Select account_balance from clients where id=@CID"
                ' The cheque path repeats the client balance step of the cash path: it subtracts
                ' Amount, writes a 'Return PV' credit row and stores the new balance.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@CID", CID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_Drop.DataSource = dt
                Balance_Before = DG_Drop(0, 0).Value.ToString ' Balance Before
                Balance_After = Balance_Before - Amount

                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before," &
                    "balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before," &
                      "@Balance_After,'Return PV',@CID,@RID,'3')"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Credit", Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@CID", CID)
                cmd.Parameters.AddWithValue("@RID", RID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance = @Balance_After" _
                    & "  where id= @CID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@CID", CID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Update Warehouse:
                If Warehouse = "" Then
                    ' Unlike cash, cheques always go back to a warehouse whatever the Account,
                    ' again defaulting a blank name to Frm_Main.Default_Warehouse.
                    Warehouse = Frm_Main.Default_Warehouse.ToString
                End If
                ' Only ID, USD and cheques are selected, so the secondary balance is not read or
                ' written on this path.
                sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlDataAdapter(cmd)
                Dim DT_WH As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_WH)
                WH_ID = DT_WH.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                ' USD is rewritten with its current value and cheques grow by Amount. For example,
                ' cheques 5,000 and an Amount of 800 give 5,800, logged under account 'CHEQUES'.
                WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(Amount)

                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID,Name, Entry_date,Debit,Credit,balance_before," &
                        "balance_after,Source,Action,Account,Notes,Priority)" &
                        " values (@Employee,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before," &
                        "@Balance_After,'Cashier','Cancel Client PV',N'CHEQUES',@Notes,'3')"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", WH_Account_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", RID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                sql = "Update Setup_Warehouses set Account_USD=@Account_USD,Account_Cheques=@Account_Cheques where id =@WH_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' An A_ID of "0" in the grid row sends the cheque back to the cashier or safe
                ' cheque totals in Funds. Any other value goes to the bank branch.
                If A_ID = "0" Then
                    'Update Funds:
                    sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, 
                    Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K, Safe_Secondary   from Funds with (tablockx, holdlock) order by ID desc"
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Funds As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Funds)
                    DG_Drop.DataSource = dt_Funds
                    ' This is the same locked snapshot read as the cash path, with identical
                    ' column positions. Cashier USD is read up front here because both branches
                    ' copy it forward unchanged.
                    Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
                    Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
                    Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
                    Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
                    Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
                    Safe_Gold_995 = DG_Drop(5, 0).Value.ToString

                    Cashier_Usd_Before = DG_Drop(6, 0).Value.ToString
                    Safe_Gold_22K = DG_Drop(9, 0).Value.ToString
                    Safe_Secondary = DG_Drop(10, 0).Value.ToString

                    If Account = "Cashier" Then
                        Cashier_Usd_After = Cashier_Usd_Before
                        Safe_Gold_After = Safe_Gold_Before
                        Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                        Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                        Safe_Cheques_After = Safe_Cheques_Before
                        ' Cashier variant: only Cashier_Cheques grows by Amount. Safe_Usd is
                        ' written from its before-value because no USD moves.
                        Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(Amount)

                        sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K," &
                        "@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"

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
                        cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' The statement row uses source 'Cashier', account 'CHEQUES', and the
                        ' cashier cheque totals as before and after.
                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before," &
                      "balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before," &
                      "@Balance_After,'Cashier','Client Return PV',N'CHEQUES',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                        cmd.Parameters.AddWithValue("@Debit", Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
                        cmd.Parameters.AddWithValue("@Notes", RID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    ElseIf Account = "Safe" Then

                        Cashier_Usd_After = Cashier_Usd_Before
                        Safe_Gold_After = Safe_Gold_Before
                        Safe_Cheques_Before = DG_Drop(7, 0).Value.ToString
                        Cashier_Cheques_Before = DG_Drop(8, 0).Value.ToString
                        ' Safe variant: Safe_Cheques grows by Amount and everything else is copied
                        ' forward. The statement row below logs the safe cheque totals with source
                        ' 'Safe'.
                        Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(Amount)
                        Cashier_Cheques_After = Cashier_Cheques_Before

                        sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K," &
                        "@Safe_Gold_22K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"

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
                        cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before," &
                      "balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,@Debit,'0',@Balance_Before," &
                        "@Balance_After,'Safe','Client Return PV',N'CHEQUES',@Notes,'3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                        cmd.Parameters.AddWithValue("@Debit", Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", Safe_Cheques_After)
                        cmd.Parameters.AddWithValue("@Notes", RID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                Else
                    'Update Bank History:
                    sql = "Select A_ID from client_pv_Details where id =@ID"
                    ' Bank branch: A_ID is read again from client_pv_Details for this ID through
                    ' DG_Drop, and that value replaces the one taken from the grid row.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Sup_Acc As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Sup_Acc)
                    DG_Drop.DataSource = dt_Sup_Acc
                    A_ID = DG_Drop(0, 0).Value.ToString
                    'FROM TABLE
                    If A_ID <> "" Then
                        ' A null or empty stored A_ID skips the bank update, so only the cancel
                        ' flag, client and warehouse changes are committed. DBNull turns into
                        ' empty text through ToString.
                        sql = " Select Balance from Setup_accounts where id =@A_ID "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim DT_Bank_Account As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT_Bank_Account)
                        DG_TEMP.DataSource = DT_Bank_Account
                        ' DG_TEMP is bound the same way to read the account Balance. The returned
                        ' amount raises it; for example, 10,000 plus 800 gives 10,800.
                        Bank_Balance_Before = DG_TEMP(0, 0).Value.ToString
                        Bank_Balance_After = CDbl(Bank_Balance_Before) + CDbl(Amount)

                        sql = "Update Setup_Accounts set balance= @Balance where id= @A_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Balance", Bank_Balance_After)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Bank history records the amount as Debit with Credit '0' and reference
                        ' 'Return PV'. S_ID carries the client id, and warehouse, remarks and
                        ' notes are left empty.
                        sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before," &
                           "balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Name,@Employee,'','',@Entry_Date,@Debit,'0',@Balance_Before," &
                             "@Balance_After,'Return PV',@S_ID,@R_ID,@A_ID,'')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Name", Client_Name)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit", Amount)
                        cmd.Parameters.AddWithValue("@Balance_Before", Bank_Balance_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", Bank_Balance_After)
                        cmd.Parameters.AddWithValue("@S_ID", CID)
                        cmd.Parameters.AddWithValue("@R_ID", RID)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End If

            ' Commit runs only after every step has succeeded. All writes, including the cancel
            ' flag, become visible together, and the Funds table lock is released.
            transaction.Commit()

        Catch ex As Exception
            ' Rollback is attempted only while the transaction still has a connection. It discards
            ' every write made before the failure.
            If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            ' Setting the flag to "1" suppresses the success message after the Try block.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Finally closes the connection after both commit and failure, leaving it closed for
            ' the next call, which reopens it.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' The success message appears only while the flag is still "0", which means Commit ran
        ' without an exception.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Adjusted Successfully", MsgBoxStyle.Information, "")
        End If
    End Sub

End Class
