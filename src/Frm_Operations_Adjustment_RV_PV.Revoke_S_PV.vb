' Reverses one supplier payment voucher picked in the DG grid. Its cells are read into strings,
' then a single SqlTransaction branches on Account and then on Source to post compensating rows.
' Each branch repeats one cycle: read the current balance, compute the after value with CDbl,
' insert a statement row holding before and after, then update the balance or insert a new Funds
' snapshot. The connection, transaction, command, adapter, SQL text and most balance variables are
' shared class fields, so each is set just before the step that uses it. DG_Drop and DG_TEMP read
' fetched tables, and Bind_Values numbers each statement's arguments as @p0, @p1 onward.
Imports System.Data.SqlClient
Imports System.Globalization
Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancels the supplier payment voucher selected in DG and undoes its effects. It sets
    ''' Cancel_Flag, credits the supplier's cash or gold balance back, and returns the money,
    ''' cheques or gold to the warehouse, cashier, safe, Funds snapshot or bank account that paid
    ''' it. The Account column picks the branch and Source picks the till. Every write shares one
    ''' transaction, so either all of them land or none do.
    ''' </summary>
    Sub Revoke_S_PV()
        ' Every local holds cell text as a string. Arithmetic converts them with CDbl only at the
        ' step that needs a number, so an empty or non-numeric amount fails at that conversion.
        ' That happens inside the Try, so the whole cancellation rolls back.
        Dim TID As String
        ' CH_PA is the amount each money posting adds back. It is reassigned several times below,
        ' so any step that uses it depends on the last assignment before that step, not on its
        ' first value.
        Dim CH_PA As String
        ' S_ID is the supplier key used in every Suppliers select and update. It is also written
        ' into each Supplier_Statement and Bank_History row.
        Dim S_ID As String
        ' Amount_Paid keeps the column-4 text for the whole call. Steps that need the original
        ' amount after CH_PA has changed reset CH_PA from it.
        Dim Amount_Paid As String
        ' Source is compared with the exact strings "Cashier", "Safe" and "Bank Account". Any
        ' other value, or one that differs in case or spacing, matches none of the till branches.
        Dim Source As String
        ' Account must equal one of the six strings tested below, such as "Cash" or "Gold-Cheque".
        ' Each one selects a branch with its own set of tables and columns.
        Dim Account As String
        ' Bank_Account_ID is read only by the Bank Account paths, where it picks the
        ' Setup_accounts row and fills A_ID in Bank_History.
        Dim Bank_Account_ID As String
        ' Notes is written into R_ID of supplier statement and bank history rows, and into the
        ' Notes column of fund and warehouse statement rows.
        Dim Notes As String
        ' Warehouse1 holds a warehouse name, matched against Setup_Warehouses.Warehouse rather
        ' than against an ID.
        Dim Warehouse1 As String
        ' G_Paid holds the grams returned. Only the Gold-Gold, Gold-Cash, Cash-Gold and
        ' Gold-Cheque branches read it.
        Dim G_Paid As String
        ' Source_Name becomes the Name column of every fund, warehouse and bank row this method
        ' writes.
        Dim Source_Name As String
        ' A row must be selected. These reads sit outside the Try, so an empty selection throws to
        ' the caller before any database work. Columns are read by position, so the grid's column
        ' order must match these indexes.
        TID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        ' Amount_Paid and CH_PA both start from column 4. The currency check below replaces CH_PA,
        ' while Amount_Paid stays as column 4 for the later resets.
        Amount_Paid = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        CH_PA = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
        Source = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
        Account = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
        S_ID = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
        Notes = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
        Bank_Account_ID = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
        G_Paid = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
        ' Entry_Date stamps the fund and warehouse statement rows. Supplier statement, Funds and
        ' Bank_History rows take their own Now.
        Entry_Date = Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        ' Warehouse1 comes from column 11. A DBNull cell reads as an empty string, and the Cash
        ' and Cheque branches then fall back to the default warehouse.
        Warehouse1 = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
        Entry_Date = Now.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture)
        Source_Name = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString

        ' These three are read by column name, unlike the positional reads above, so they survive
        ' a column reorder.
        Dim Currency_Type = DG.Item("Default_Currency", DG.SelectedRows(0).Index).Value.ToString
        ' This lookup name contains a space, unlike the other two, so the grid column must be
        ' named exactly "Secondary Amount".
        Dim Secondary_Amount = DG.Item("Secondary Amount", DG.SelectedRows(0).Index).Value.ToString
        ' Main_Amount is used only where the warehouse split setting is "1". There it raises
        ' Account_USD in place of CH_PA.
        Dim Main_Amount = DG.Item("Main_Amount", DG.SelectedRows(0).Index).Value.ToString

        ' CH_PA is the amount credited back to the supplier. It is the secondary-currency amount
        ' when the voucher was paid in Secondary, otherwise column 4. Later steps reassign it, so
        ' which value a step sees depends on where it sits.
        If Currency_Type = "Secondary" Then
            ' Trace: with Default_Currency "Secondary", Secondary Amount "80" and column 4 "300",
            ' CH_PA becomes "80", and any other currency text keeps "300". The comparison is
            ' exact, so "secondary" in lower case takes the Else.
            CH_PA = Secondary_Amount
        Else
            CH_PA = Amount_Paid
        End If


        ' The Try starts after the grid reads. Only the database work and the amount conversions
        ' are covered by the rollback and the failure message below.
        Try
            ' A new transaction is begun only when the connection is closed here. If con is
            ' already open, the commands use whatever the shared transaction field holds, so the
            ' connection should be closed on entry.
            If con.State = ConnectionState.Closed Then
                con.Open()
                ' BeginTransaction with no arguments uses the connection's default isolation
                ' level. The lock hints on the Funds reads below add the exclusive locking that
                ' the snapshot rows rely on.
                transaction = con.BeginTransaction
            End If

            ' Reset before any work so a failure left over from an earlier call does not hide this
            ' call's success message.
            Transaction_Failed = "0"

            ' This update does not test the current Cancel_Flag, so running the method again on
            ' the same row restores the balances a second time.
            sql = "Update Supplier_Payment_Details set Cancel_Flag='1' where ID =@p0"
            ' sql, cmd and adp are shared fields replaced before each statement, so every command
            ' starts with an empty parameter list when Bind_Values fills it.
            cmd = New SqlCommand(sql, con)
            ' Arguments bind to @p0, @p1 and so on in the order given, so their order must match
            ' the placeholder numbers in the SQL.
            Bind_Values(cmd, TID)
            ' SqlClient refuses to run a command on a connection with a pending local transaction
            ' unless the command's Transaction property is set. That is why this assignment
            ' precedes every execute below.
            cmd.Transaction = transaction
            ' The returned row count is not checked. An ID that matches nothing changes no row,
            ' and the rest of the method still runs and commits.
            cmd.ExecuteNonQuery()




            ' In the Cash branch a Source of "Bank Account" only credits the supplier. The
            ' warehouse step is skipped, and no Funds row or bank row is written, because the till
            ' branches below handle only "Cashier" and "Safe".
            If Account = "Cash" Then

                ' If S_ID matches no supplier, the table has no rows and the cell read below
                ' throws. That rolls back the Cancel_Flag update as well.
                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_d As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                ' Fill runs the select through cmd on the already open connection, under the
                ' transaction set above, and leaves the connection open for the following steps.
                adp.Fill(DD_d)
                ' DG_Drop serves only as a reader for the result; Item(column, row) follows the
                ' select list order.
                DG_Drop.DataSource = DD_d
                ' Cell text is converted with CDbl, which parses by the current culture, so stored
                ' balances must read back in that culture's number format.
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                ' The paid amount is added back to the supplier's cash balance: 1,000 before and a
                ' 250 voucher gives 1,250 after. The gold balance is carried over unchanged.
                Balance_After = CDbl(Balance_Before) + CDbl(CH_PA)
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                Balance_After_Gold = Balance_Before_Gold

                ' The reversal is logged as a dollar credit of CH_PA with zero gram movement.
                ' Notes goes into R_ID, and the row is tagged 'Return PV' with priority 3.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0',@p1,@p2,@p3,N'0','0',@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                ' Arguments map in order: @p0 Now as DateTime, @p1 the credited CH_PA, @p2 and @p3
                ' the dollar before and after, @p4 and @p5 the unchanged gram balances, @p6 the
                ' supplier and @p7 Notes.
                Bind_Values(cmd, Now, CH_PA, Balance_Before, Balance_After, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Only account_balance is written here, so Account_Balance_Gold keeps its stored
                ' value.
                sql = "Update Suppliers set account_balance = @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Funds is kept as a series of snapshot rows: each movement inserts a new complete
                ' row instead of updating one. Only row 0, the highest ID, is read; the other rows
                ' from TOP (5) are not used. An empty Funds table makes the cell read throw, which
                ' rolls everything back.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                ' TABLOCKX with HOLDLOCK keeps an exclusive lock on Funds until commit or
                ' rollback. Other transactions wait on Funds between this read and the snapshot
                ' insert below, so two cancellations cannot build on the same latest row.
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim ds_F As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_F)
                DG_Drop.DataSource = ds_F
                ' Cell indexes follow the select list: 0 Safe_Usd, 1 Safe_Gold_18K, 2 21K, 3 14K,
                ' 4 24K, 5 995, 6 Cashier_Usd, 7 Safe_Cheques, 8 Cashier_Cheques, 9 22K, 10
                ' Safe_Secondary. Reordering the select list shifts all of them.
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                ' Safe_Gold_Before holds the 18K column and is written back into Safe_Gold_18K
                ' unchanged.
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                ' Safe_Secondary keeps the value read here as the before figure. Only the Safe
                ' branch computes a separate after value; the other paths write it back unchanged.
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                ' Bank-account payments skip the warehouse step; every other Source returns the
                ' money to the voucher's warehouse.
                If Not Source = "Bank Account" Then

                    'Revoke Warehouse Withdraw
                    If Warehouse1 = "" Then
                        ' A voucher with no warehouse is booked against the default warehouse.
                        Warehouse1 = Frm_Main.Default_Warehouse.ToString
                    End If


                    ' From here on CH_PA is the column-4 amount whatever Currency_Type says. The
                    ' supplier balance above has already used the currency-selected value, and the
                    ' Safe step below picks the currency again for its own posting.
                    CH_PA = Amount_Paid


                    ' Only a warehouse with delete_Flag '0' is found. If none matches, Rows(0)
                    ' throws and the whole cancellation rolls back.
                    sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@p0 and delete_Flag='0' "
                    ' The ItemArray reads below follow this select list: 0 ID, 1 Account_USD, 2
                    ' Account_Cheques, 3 Account_Secondary.
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Warehouse1)
                    adp = New SqlDataAdapter(cmd)
                    Dim DD_U As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DD_U)
                    ' WH_ID is a shared field kept for the statement insert and the update that
                    ' follow, so both act on this row.
                    WH_ID = DD_U.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = DD_U.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = DD_U.Rows(0).ItemArray(2)
                    WH_Account_Sec_Before = DD_U.Rows(0).ItemArray(3)


                    ' When the setting is not "1", the whole amount goes to Account_USD. When it
                    ' is "1", the main and secondary parts go to separate warehouse accounts.
                    If Not Frm_Main.Secondary_Currency_Warehouse_Funds.ToString.Trim = "1" Then

                        ' Account_USD of 5,000 plus a 250 voucher gives 5,250; Account_Cheques is
                        ' written back unchanged.
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(CH_PA)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before

                        ' Debit carries the returned amount and Credit is '0'. Every warehouse row
                        ' has Source fixed to 'Cashier' and Action set to 'Cancel Supplier PV',
                        ' whatever the voucher's Source. Fund_Statement rows use the action 'Supp
                        ' Return PV' instead.
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY',@p7,'3')"
                        cmd = New SqlCommand(sql, con)
                        ' Arguments map to Employee, WH_ID, Name, Entry_date, Debit,
                        ' balance_before, balance_after and Notes. Employee is the login text as
                        ' typed, without the upper-casing used for Funds.Modified_By.
                        Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, CH_PA, WH_Account_USD_Before, WH_Account_USD_After, Notes)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Account_Secondary is not in this update, so under this setting it keeps
                        ' its stored value.
                        sql = "Update Setup_Warehouses set Account_USD=@p0,Account_Cheques=@p1 where id =@p2"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, WH_Account_USD_After, WH_Account_Cheques_After, WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    Else

                        ' Both parts are added in one pass: Main_Amount 200 and Secondary_Amount
                        ' 50 raise Account_USD by 200 and Account_Secondary by 50.
                        WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) + CDbl(Secondary_Amount)
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(Main_Amount)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before

                        ' A part of zero or less writes no statement row, but the update below
                        ' still runs for both accounts.
                        If CDbl(Main_Amount) > 0 Then
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY',@p7,'3')"
                            cmd = New SqlCommand(sql, con)
                            ' The main-part row takes Main_Amount as its debit, not CH_PA, and
                            ' uses the Account_USD pair as its before and after.
                            Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, Main_Amount, WH_Account_USD_Before, WH_Account_USD_After, Notes)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If

                        If CDbl(Secondary_Amount) > 0 Then
                            ' The secondary row is labelled 'MONEY SECONDARY' and pairs
                            ' Secondary_Amount with the Account_Secondary before and after.
                            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY SECONDARY',@p7,'3')"
                            cmd = New SqlCommand(sql, con)
                            Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, Secondary_Amount, WH_Account_Sec_Before, WH_Account_Sec_After, Notes)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If


                        ' All three columns go in one statement keyed by WH_ID. Account_Cheques is
                        ' written back from the value read above.
                        sql = "Update Setup_Warehouses set Account_USD=@p0,
                Account_Secondary=@p1,Account_Cheques=@p2 where id =@p3"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, WH_Account_USD_After, WH_Account_Sec_After, WH_Account_Cheques_After, WH_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                End If

                ' Cash returned to the cashier raises Cashier_Usd by CH_PA. The safe and all gold
                ' and cheque columns are carried over.
                If Source = "Cashier" Then

                    ' DG_Drop must still be bound to the Funds table read above. The warehouse
                    ' lookup fills its own DataTable and reads its Rows directly, which leaves
                    ' DG_Drop untouched.
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString

                    ' CH_PA here is always the column-4 amount: reaching this branch means Source
                    ' is not "Bank Account", so the reset above ran. For example, Cashier_Usd
                    ' 3,000 and 250 give 3,250.
                    Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(CH_PA)

                    ' Safe_Gold_After carries the 18K value read above, so Safe_Gold_18K is
                    ' rewritten unchanged.
                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    ' Every column is written, including the ones this cancellation does not
                    ' touch, because the new row becomes the latest snapshot. A column left out
                    ' here would drop out of the current balance.
                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    ' Arguments follow the insert list, not the select list: 22K is fifth here but
                    ' ninth in the read. Safe_Usd_Before and Safe_Secondary go back as read, and
                    ' Modified_By takes the upper-cased login name.
                    Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' Logged against the cashier balance, with the returned amount as the debit.
                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',N'MONEY',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    ' Debit is CH_PA, and the before and after figures are the cashier cash pair,
                    ' for example 3,000 and 3,250.
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Cashier_Usd_Before, Cashier_Usd_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                ElseIf Source = "Safe" Then

                    ' CH_PA was reset above to the main amount, so the currency is chosen again
                    ' here. Only the matching safe column grows: a Secondary voucher of 300 moves
                    ' Safe_Secondary from 1,000 to 1,300 and leaves Safe_Usd as it was.
                    If Currency_Type = "Secondary" Then
                        CH_PA = Secondary_Amount
                        Safe_Usd_After = CDbl(Safe_Usd_Before)
                        Safe_Secondary_After = CDbl(Safe_Secondary) + CDbl(CH_PA)
                    Else
                        CH_PA = Amount_Paid
                        Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(CH_PA)
                        Safe_Secondary_After = CDbl(Safe_Secondary)
                    End If

                    ' The cashier columns come from the same snapshot and are written back
                    ' unchanged, since only safe money moves here.
                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    ' Safe_Usd_After and Safe_Secondary_After come from the currency check above,
                    ' so exactly one of them differs from the value read.
                    Bind_Values(cmd, Safe_Usd_After, Safe_Secondary_After, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' The statement's account label and its before/after pair follow the column
                    ' that actually changed.
                    If Currency_Type = "Secondary" Then

                        ' For a Secondary voucher the before figure is Safe_Secondary as read and
                        ' the after figure is Safe_Secondary_After, for example 1,000 and 1,300.
                        sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'MONEY Secondary',@p6,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Secondary, Safe_Secondary_After, Notes)
                    Else
                        ' Otherwise the row is labelled 'MONEY' and uses the Safe_Usd pair.
                        sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'MONEY',@p6,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Usd_Before, Safe_Usd_After, Notes)
                    End If

                    ' Runs whichever statement command the currency check above built.
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                End If


            ElseIf Account = "Cheque" Then


                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_S As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD_S)
                DG_Drop.DataSource = DD_S
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                Balance_After = CDbl(Balance_Before) + CDbl(CH_PA)
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                Balance_After_Gold = Balance_Before_Gold

                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0',@p1,@p2,@p3,N'0','0',@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Now, CH_PA, Balance_Before, Balance_After, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' As in the Cash branch, only the dollar column of the supplier changes.
                sql = "Update Suppliers set account_balance = @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Cheques are returned to the warehouse's Account_Cheques, and Account_USD is
                ' written back unchanged. This branch has no secondary-currency split.
                If Not Source = "Bank Account" Then
                    ' This reset makes every warehouse and till cheque posting below use column 4.
                    ' The Bank Account path skips it and chooses the currency again.
                    CH_PA = Amount_Paid

                    '  Revoke Warehouse Deposits
                    If Warehouse1 = "" Then
                        Warehouse1 = Frm_Main.Default_Warehouse.ToString
                    End If

                    ' This select lists three columns, so ItemArray has entries 0 to 2 only.
                    ' Account_Secondary is neither read nor written for cheques.
                    sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@p0 and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Warehouse1)
                    adp = New SqlDataAdapter(cmd)
                    Dim DD_F As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DD_F)
                    WH_ID = DD_F.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = DD_F.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = DD_F.Rows(0).ItemArray(2)

                    ' Account_USD passes through CDbl unchanged, so Bind_Values writes it back as
                    ' invariant-culture text.
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                    ' Account_Cheques of 2,000 plus a 400 cheque gives 2,400.
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(CH_PA)

                    ' The row is labelled 'CHEQUES' and uses the Account_Cheques pair as its
                    ' before and after.
                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'CHEQUES',@p7,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, CH_PA, WH_Account_Cheques_Before, WH_Account_Cheques_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = "Update Setup_Warehouses set Account_USD=@p0,Account_Cheques=@p1 where id =@p2"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, WH_Account_USD_After, WH_Account_Cheques_After, WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

                ' The Funds snapshot is read only after the warehouse update. The two touch
                ' different tables, so the order does not change either result.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
                Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K, Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt_Funds As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Funds)
                DG_Drop.DataSource = dt_Funds

                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                ' In the Cheque branch CH_PA here is column 4 for Cashier and Safe, since those
                ' Sources passed the reset above.
                If Source = "Cashier" Then

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    ' Returned cheques go to the cashier's cheque balance; cashier cash stays as
                    ' it was.
                    Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(CH_PA)

                    ' Cashier_Usd_After is the value read, so only Cashier_Cheques changes in the
                    ' new snapshot.
                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' The row is labelled 'CHEQUES' with the cashier cheque pair: 700 before and a
                    ' 400 cheque give 1,100 after.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',N'CHEQUES',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Cashier_Cheques_Before, Cashier_Cheques_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Source = "Safe" Then

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    ' Safe_Usd_After is simply the text read, so the safe cash figure goes back
                    ' unchanged.
                    Safe_Usd_After = Safe_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    ' Returned cheques go to the safe's cheque balance; Safe_Usd is carried over.
                    Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(CH_PA)
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    ' Only Safe_Cheques differs from the snapshot read. Safe_Secondary is written
                    ' back as read.
                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_After, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' The row is labelled 'CHEQUES' against the safe, with the Safe_Cheques pair
                    ' as before and after.
                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'CHEQUES',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Cheques_Before, Safe_Cheques_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Source = "Bank Account" Then


                    ' The bank account is credited with the amount in the voucher's own currency.
                    If Currency_Type = "Secondary" Then
                        CH_PA = Secondary_Amount
                    Else
                        CH_PA = Amount_Paid
                    End If

                    ' The balance is read through DG_TEMP, so DG_Drop keeps the Funds table.
                    sql = " Select Balance from Setup_accounts where ID =@p0"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Bank_Account_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DD_Bank As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DD_Bank)
                    DG_TEMP.DataSource = DD_Bank
                    ' An ID that matches no Setup_accounts row leaves DD_Bank empty, so this read
                    ' throws and everything rolls back.
                    A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                    ' A balance of 10,000 and a 400 voucher gives 10,400.
                    A_Balance_After = CDbl(A_Balance_Before) + CDbl(CH_PA)

                    ' Warehouse and Remarks are left blank. Notes goes into R_ID and A_ID names
                    ' the account.
                    sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@p0,@p1,'','',@p2,@p3,'0',@p4,@p5,'Supp Return PV',@p6,@p7,@p8)"
                    cmd = New SqlCommand(sql, con)
                    ' Arguments map to Name, Employee, Entry_date as DateTime, Debit, balance
                    ' before and after, S_ID, R_ID from Notes, and A_ID from Bank_Account_ID.
                    Bind_Values(cmd, Source_Name, Frm_Login.T_USER.Text, Now, CH_PA, A_Balance_Before, A_Balance_After, S_ID, Notes, Bank_Account_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    ' The new balance is written by the same ID that was read, inside the
                    ' transaction, so the history row and the balance change together.
                    sql = " Update Setup_accounts set Balance = @p0 where ID =@p1"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, A_Balance_After, Bank_Account_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

            ElseIf Account = "Gold-Gold" Then

                ' Gold-Gold restores grams only. The dollar balance is carried over and G_Paid is
                ' added to the gold balance: 500 g plus 20 g gives 520 g.
                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_GG As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD_GG)
                DG_Drop.DataSource = DD_GG
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                ' Balance_After is the text read, so the dollar figure in the statement row
                ' matches the stored balance.
                Balance_After = Balance_Before
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Paid)

                ' Logged as a gram credit of G_Paid with zero dollar movement.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0','0',@p1,@p2,N'0',@p3,@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                ' @p3 is G_Paid and fills Credit_Grams, while Credit_Dollar is '0'. This is the
                ' mirror of the Cash branch's layout.
                Bind_Values(cmd, Now, Balance_Before, Balance_After, G_Paid, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Only Account_Balance_Gold is written, so the dollar balance keeps its stored
                ' value.
                sql = "Update Suppliers set Account_Balance_Gold = @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After_Gold, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' This branch reads Funds whatever Source holds and always inserts a snapshot
                ' below.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
        Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DF_GG As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DF_GG)
                DG_Drop.DataSource = DF_GG
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                ' All cashier and cheque values are read and written back unchanged; only the 995
                ' column moves.
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before

                Safe_Gold_After = Safe_Gold_Before

                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' The returned gold always goes to the Safe_Gold_995 column, whatever Source says.
                Safe_Gold_995_After = CDbl(Safe_Gold_995) + CDbl(G_Paid)

                ' @p7 carries Safe_Gold_995_After. Every other column repeats the value read, with
                ' the 18K column taken from Safe_Gold_After.
                sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995_After, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Gold rows use priority 4. The account label is "Gold " followed by
                ' Main_Gold_Fund_Type, or "GOLD 995" when that setting is empty. The before and
                ' after balances are those of Safe_Gold_995.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',@p6,@p7,'4')"
                cmd = New SqlCommand(sql, con)
                ' Whatever text Main_Gold_Fund_Type holds is appended after "Gold ". Source is the
                ' fixed 'Cashier' and Debit is G_Paid in grams.
                If Not Frm_Main.Main_Gold_Fund_Type = "" Then
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, G_Paid, Safe_Gold_995, Safe_Gold_995_After, "Gold " & Frm_Main.Main_Gold_Fund_Type, Notes)
                Else
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, G_Paid, Safe_Gold_995, Safe_Gold_995_After, "GOLD 995", Notes)
                End If
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf Account = "Gold-Cash" Then

                ' Gold-Cash restores the supplier's gold balance by G_Paid and returns CH_PA in
                ' money to the cashier or safe, then to the warehouse.
                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_GC As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD_GC)
                DG_Drop.DataSource = DD_GC
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                Balance_After = Balance_Before
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                ' For example, 300 g plus 12 g gives 312 g. The dollar balance appears unchanged
                ' in the statement row, and the Suppliers update touches only the gold column.
                Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Paid)

                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0','0',@p1,@p2,N'0',@p3,@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Now, Balance_Before, Balance_After, G_Paid, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                sql = "Update Suppliers set Account_Balance_Gold = @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After_Gold, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' The vbCrLf only splits the SQL text. The column order matches the other Funds
                ' reads, so the cell indexes below stay valid.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, " & vbCrLf & "            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K ,Safe_Secondary from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DF_GC As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DF_GC)
                DG_Drop.DataSource = DF_GC
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                ' CH_PA in this branch still holds the value chosen at the top, which is the
                ' Secondary Amount for a Secondary voucher, since nothing in Gold-Cash resets it
                ' to column 4.
                If Source = "Cashier" Then

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString

                    ' For example, Cashier_Usd 3,000 plus 250 gives 3,250.
                    Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(CH_PA)

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',N'MONEY',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Cashier_Usd_Before, Cashier_Usd_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Source = "Safe" Then

                    ' CH_PA has not changed since the top in this branch, so this choice gives the
                    ' same amount. What it adds here is the choice of which safe column grows.
                    If Currency_Type = "Secondary" Then
                        CH_PA = Secondary_Amount
                        Safe_Usd_After = CDbl(Safe_Usd_Before)
                        Safe_Secondary_After = CDbl(Safe_Secondary) + CDbl(CH_PA)
                    Else
                        CH_PA = Amount_Paid
                        Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(CH_PA)
                        Safe_Secondary_After = CDbl(Safe_Secondary)
                    End If

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary ,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_After, Safe_Secondary_After, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    If Currency_Type = "Secondary" Then
                        sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'MONEY Secondary',@p6,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Secondary, Safe_Secondary_After, Notes)
                    Else
                        sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'MONEY',@p6,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Usd_Before, Safe_Usd_After, Notes)
                    End If
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

                ' This step runs for every Source and uses Warehouse1 exactly as read from the
                ' grid, with no default-warehouse fallback. The row must name an active warehouse,
                ' or Rows(0) throws and everything rolls back.
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary " & vbCrLf & "                from Setup_Warehouses where Warehouse=@p0 and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Warehouse1)
                adp = New SqlDataAdapter(cmd)
                Dim DW_GC As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DW_GC)
                WH_ID = DW_GC.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DW_GC.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DW_GC.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = DW_GC.Rows(0).ItemArray(3)

                ' Same split as the Cash branch: one USD posting, or separate main and secondary
                ' postings when the setting is "1".
                If Not Frm_Main.Secondary_Currency_Warehouse_Funds.ToString.Trim = "1" Then

                    ' CH_PA here is the top choice, so with the setting not "1" a Secondary
                    ' voucher raises Account_USD by the Secondary Amount.
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(CH_PA)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before

                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY',@p7,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, CH_PA, WH_Account_USD_Before, WH_Account_USD_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    sql = "Update Setup_Warehouses set Account_USD=@p0,Account_Cheques=@p1 where id =@p2"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, WH_Account_USD_After, WH_Account_Cheques_After, WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                Else

                    ' With the setting "1" the parts come straight from Main_Amount and
                    ' Secondary_Amount, so CH_PA does not affect the warehouse.
                    WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) + CDbl(Secondary_Amount)
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(Main_Amount)
                    WH_Account_Cheques_After = WH_Account_Cheques_Before

                    If CDbl(Main_Amount) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY',@p7,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, Main_Amount, WH_Account_USD_Before, WH_Account_USD_After, Notes)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    If CDbl(Secondary_Amount) > 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,@p4,'0',@p5,@p6,'Cashier','Cancel Supplier PV',N'MONEY SECONDARY',@p7,'3')"
                        cmd = New SqlCommand(sql, con)
                        Bind_Values(cmd, Frm_Login.T_USER.Text, WH_ID, Source_Name, Entry_Date, Secondary_Amount, WH_Account_Sec_Before, WH_Account_Sec_After, Notes)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    ' One statement writes all three warehouse columns, with Account_Cheques
                    ' carried over from the read.
                    sql = "Update Setup_Warehouses set Account_USD=@p0,
                Account_Secondary=@p1,Account_Cheques=@p2 where id =@p3"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, WH_Account_USD_After, WH_Account_Sec_After, WH_Account_Cheques_After, WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            ElseIf Account = "Cash-Gold" Then

                ' Cash-Gold credits the supplier's dollar balance with the currency-selected
                ' amount, while the safe's 995 gold grows by G_Paid.
                If Currency_Type = "Secondary" Then
                    CH_PA = Secondary_Amount
                Else
                    CH_PA = Amount_Paid
                End If

                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_CG As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD_CG)
                DG_Drop.DataSource = DD_CG
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                ' A dollar balance of 1,000 and a 250 voucher gives 1,250; the gold balance is
                ' unchanged.
                Balance_After = CDbl(Balance_Before) + CDbl(CH_PA)
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                ' The gold balance passes through CDbl unchanged and is logged as both before and
                ' after.
                Balance_After_Gold = CDbl(Balance_Before_Gold)

                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0',@p1,@p2,@p3,N'0','0',@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Now, CH_PA, Balance_Before, Balance_After, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Only Account_Balance changes. The supplier is credited in money here, while the
                ' safe below receives grams.
                sql = "Update Suppliers set Account_Balance= @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' No Source check follows, so the Funds snapshot is written for every Source. This
                ' branch has no warehouse step.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
        Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DF_CG As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DF_CG)
                DG_Drop.DataSource = DF_CG
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before

                Safe_Gold_After = Safe_Gold_Before

                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' For example, Safe_Gold_995 of 1,200 plus 15 g gives 1,215.
                Safe_Gold_995_After = CDbl(Safe_Gold_995) + CDbl(G_Paid)

                sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995_After, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' This uses priority 4 and the same label rule as Gold-Gold, with G_Paid as the
                ' debit. No Fund_Statement row records CH_PA in this branch.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',@p6,@p7,'4')"
                cmd = New SqlCommand(sql, con)
                If Not Frm_Main.Main_Gold_Fund_Type = "" Then
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, G_Paid, Safe_Gold_995, Safe_Gold_995_After, "Gold " & Frm_Main.Main_Gold_Fund_Type, Notes)
                Else
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, G_Paid, Safe_Gold_995, Safe_Gold_995_After, "GOLD 995", Notes)
                End If
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf Account = "Gold-Cheque" Then

                ' Gold-Cheque restores G_Paid grams to the supplier and returns CH_PA in cheques
                ' to the cashier, the safe or the bank account.
                sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@p0"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DD_GQ As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD_GQ)
                DG_Drop.DataSource = DD_GQ
                Balance_Before = DG_Drop.Item(0, 0).Value.ToString
                Balance_After = Balance_Before
                Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
                ' Gold-Cheque adds G_Paid grams to the supplier, while the dollar figure passes
                ' through unchanged.
                Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Paid)

                ' Credit_Dollar is N'0' and Credit_Grams takes G_Paid from @p3.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@p0,'0',N'0',@p1,@p2,N'0',@p3,@p4,@p5,'Return PV',@p6,@p7,'3')"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Now, Balance_Before, Balance_After, G_Paid, Balance_Before_Gold, Balance_After_Gold, S_ID, Notes)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                sql = "Update Suppliers set Account_Balance_Gold = @p0  where id= @p1"
                cmd = New SqlCommand(sql, con)
                Bind_Values(cmd, Balance_After_Gold, S_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Funds is read for every Source, but only Cashier and Safe insert a snapshot.
                ' Bank Account reads its balance through DG_TEMP and leaves Funds as it was.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,
                Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Secondary  from Funds with (tablockx, holdlock) order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim DF_GQ As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DF_GQ)
                DG_Drop.DataSource = DF_GQ
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Safe_Gold_22K = DG_Drop.Item(9, 0).Value.ToString
                Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

                ' CH_PA in this branch is the top choice for all three Sources, because nothing
                ' here resets it. Gold-Cheque has no warehouse step.
                If Source = "Cashier" Then

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    Safe_Cheques_After = Safe_Cheques_Before
                    ' For example, Cashier_Cheques of 700 plus 400 gives 1,100, and cashier cash
                    ' stays as read.
                    Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(CH_PA)

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_Before, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Cashier','Supp Return PV',N'CHEQUES',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Cashier_Cheques_Before, Cashier_Cheques_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Source = "Safe" Then

                    Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                    Cashier_Usd_After = Cashier_Usd_Before

                    Safe_Usd_After = Safe_Usd_Before

                    Safe_Gold_After = Safe_Gold_Before

                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString

                    ' Safe_Cheques grows by CH_PA, and the cashier cheque balance is carried over.
                    Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(CH_PA)
                    Cashier_Cheques_After = Cashier_Cheques_Before

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K,Safe_Gold_22K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Safe_Usd_After, Safe_Secondary, Safe_Gold_After, Safe_Gold_21K, Safe_Gold_22K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995, Cashier_Usd_After, Safe_Cheques_After, Cashier_Cheques_After, Now, Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,@p2,@p3,'0',@p4,@p5,'Safe','Supp Return PV',N'CHEQUES',@p6,'3')"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Frm_Login.T_USER.Text, Source_Name, Entry_Date, CH_PA, Safe_Cheques_Before, Safe_Cheques_After, Notes)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf Source = "Bank Account" Then

                    sql = " Select Balance from Setup_accounts where ID =@p0"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, Bank_Account_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DD_Bank_GQ As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DD_Bank_GQ)
                    DG_TEMP.DataSource = DD_Bank_GQ
                    A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                    A_Balance_After = CDbl(A_Balance_Before) + CDbl(CH_PA)

                    sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@p0,@p1,'','',@p2,@p3,'0',@p4,@p5,'Supp Return PV',@p6,@p7,@p8)"
                    cmd = New SqlCommand(sql, con)
                    ' Same argument layout as the Cheque branch's bank row: the DateTime entry,
                    ' the debit, the before and after pair, S_ID, Notes as R_ID, and the account
                    ' as A_ID.
                    Bind_Values(cmd, Source_Name, Frm_Login.T_USER.Text, Now, CH_PA, A_Balance_Before, A_Balance_After, S_ID, Notes, Bank_Account_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()


                    sql = " Update Setup_accounts set Balance = @p0 where ID =@p1"
                    cmd = New SqlCommand(sql, con)
                    Bind_Values(cmd, A_Balance_After, Bank_Account_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If

            End If

            ' Commit runs after whichever branch matched. An Account value that matches none of
            ' the six branches still commits, leaving only the Cancel_Flag update.
            transaction.Commit()

        Catch ex As Exception

            ' Undoes every write in this call, including the Cancel_Flag update.
            If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then transaction.Rollback()

            ' The rollback above is skipped when transaction.Connection is Nothing, which
            ' SqlTransaction reports once it has committed or rolled back. Closing here leaves the
            ' connection Closed, so the next call's state check opens it and begins a fresh
            ' transaction.
            If con.State = ConnectionState.Open Then con.Close()

            ' Marks the failure so the success message below is skipped; the user sees "Operation
            ' Failed." instead.
            Transaction_Failed = "1"
            ' The exception is handled here and not rethrown. Control passes through the Finally
            ' to the success check, which Transaction_Failed now blocks.
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally

            ' This is also reached after the Catch has closed the connection; the state check
            ' stops a second close.
            If con.State = ConnectionState.Open Then con.Close()

        End Try


        ' Shown only when the Try finished without an exception.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Adjusted Successfully", vbInformation, "")
        End If


    End Sub

    Private Sub Bind_Values(command As SqlCommand, ParamArray values() As Object)
        ' With an empty argument list the loop runs zero times, and the command gets no
        ' parameters.
        For i As Integer = 0 To values.Length - 1
            Dim v As Object = values(i)
            ' Only Date values, the Now arguments, bind as DateTime. Entry_Date is already text
            ' and binds as NVarChar.
            If TypeOf v Is Date Then
                command.Parameters.Add("@p" & i.ToString(), SqlDbType.DateTime).Value = v
            Else
                ' Nothing and DBNull become an empty string, not SQL NULL. Numbers are formatted
                ' with the invariant culture, so a Double of 1250.5 binds as "1250.5" even where
                ' CDbl parsed "1.250,5" under a comma-decimal culture. The server is left to
                ' convert the text to each column's type.
                command.Parameters.Add("@p" & i.ToString(), SqlDbType.NVarChar).Value = If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v, CultureInfo.InvariantCulture))
            End If
        Next
    End Sub

End Class
