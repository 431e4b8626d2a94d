' Moves an amount from the shop's cashier or safe into a bank account, and turns supplier names
' typed into two combo boxes into supplier IDs. The transfer handler first validates the form and
' checks the warehouse. It then reads the account's ID and balance. Depending on the form-level
' Source value, Cheque or Cash, it writes a chain of rows: the new account balance, a Bank_History
' debit, a funds snapshot built from the balance text boxes, a Fund_Statement credit, and a
' Warehouse_Fund_Statement credit followed by the warehouse's new account totals. Every step
' shares the form's con, cmd, adp and sql fields, and each opens and closes the connection around
' its own statement, so none can start while the connection is already open.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Checks run in order and stop at the first failure with a message. The amount is only checked
    ''' for being non-empty; a non-numeric amount makes CDbl throw at the balance step, which still
    ''' comes before any write.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' And, not AndAlso, evaluates both sides, but the result is the same: the check fails only
        ' when neither radio button is checked, so every later step can count on exactly one
        ' source side being chosen.
        If RB_CA_Cashier.Checked = False And RB_CA_Safe.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Source Selection is mandatory",
                        MsgBoxStyle.Information)
        ElseIf A_ID = "" Then
            ' A_ID only has to be non-empty here, from an earlier bank selection. The transfer
            ' replaces it below with the ID found for CB_Account.Text, so the account actually
            ' written is the one named in that combo box.
            Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory",
                        MsgBoxStyle.Information)
        ElseIf T_CA_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory",
                        MsgBoxStyle.Information)
        ElseIf CB_warehouse_Banks.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory")

        Else
            'Confirm the warehouse matches an active record before any row is written
            If Not Warehouse_Is_Active(CB_warehouse_Banks.Text) Then
                ' An unknown or deleted warehouse name gets the same message as an empty one, and
                ' the handler leaves before anything is read or written.
                Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory")
                Exit Sub
            End If
            'Get A_ID and A_Balance from setup_account table
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            ' The balance is read right before it is written back. The new balance is computed in
            ' code from this read, not incremented in SQL.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt1)
            con.Close()
            ' DG_Temp.Item takes column first, then row: (0,0) is ID and (1,0) is Balance of the
            ' first returned row. If no active account has this name there is no row to read, so
            ' this step fails before any write.
            DG_Temp.DataSource = Dt1
            A_ID = DG_Temp.Item(0, 0).Value.ToString()
            A_Balance = DG_Temp.Item(1, 0).Value.ToString()
            Refresh_Accounts()
            ' A_Balance_Before keeps the stored balance and A_Balance becomes that balance plus
            ' the amount. For example, 1000 + 250 = 1250. Both values go into the Bank_History row
            ' as before and after.
            A_Balance_Before = A_Balance
            A_Balance = CDbl(A_Balance) + CDbl(T_CA_Transfer_Amount.Text)
            ' This one timestamp is shared by the Bank_History, funds and Fund_Statement rows of
            ' this transfer, so those rows match on Entry_date and Last_modified.
            Transfer_Date = Now()
            ' Source is a form field set outside this handler. Only "Cheque" and "Cash" lead to
            ' writes. The two branches run the same sequence of statements; the cheque branch
            ' touches cheque balances and the cash branch touches USD balances.
            If Source = "Cheque" Then
                'Update Accounts Balance (+Value)
                sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                ' From here on, each statement opens and closes con by itself and no transaction
                ' wraps them. If one statement throws, the statements before it stay in the
                ' database.
                cmd = New SqlCommand(sql, con)
                ' The absolute value computed above is written, so any change made to this account
                ' row between the read and this update is replaced by it.
                cmd.Parameters.AddWithValue("@Balance", A_Balance)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Insert Bank_History table (Debit +Value)
                sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,
            Credit,balance_before,balance_after,Reference,S_ID,R_ID,
            A_ID,Notes) values ('',@Employee,@Warehouse,
                 @Remarks,@EntryDate,
                 @Debit,'0',@BalanceBefore,
                 @BalanceAfter,'Transfer Cheque',@A_ID,@A_ID,@A_ID,
                 @Notes)"
                ' Debit takes the typed amount and Credit is the fixed '0'. S_ID, R_ID and A_ID
                ' all receive the account ID, and the Reference text marks the row as a cheque
                ' transfer.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_CA_Transfer_Notes.Text)
                cmd.Parameters.AddWithValue("@EntryDate", Transfer_Date)
                cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@BalanceBefore", A_Balance_Before)
                cmd.Parameters.AddWithValue("@BalanceAfter", A_Balance)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Update funds (Cashier or Safe cheque balance -Value)
                'Update Cashier cheque-- type  Cashier OR Safe cheque--type Safe
                If RB_CA_Cashier.Checked = True Then
                    ' Balance_Before is captured before the boxes are reduced. The subtraction
                    ' works on text that VB converts to numbers implicitly. For example, a cheque
                    ' box showing 600 and an amount of 250 leave "350" in the box. The chosen
                    ' side's cheque box and its CA summary box both drop by the amount.
                    Balance_Before = T_Cashier_Cheque_Balance.Text
                    T_Cashier_Cheque_Balance.Text = T_Cashier_Cheque_Balance.Text - T_CA_Transfer_Amount.Text
                    T_CA_Cashier_Balance.Text = T_CA_Cashier_Balance.Text - T_CA_Transfer_Amount.Text
                ElseIf RB_CA_Safe.Checked = True Then
                    Balance_Before = T_Safe_Cheque_Balance.Text
                    T_Safe_Cheque_Balance.Text = T_Safe_Cheque_Balance.Text - T_CA_Transfer_Amount.Text
                    T_CA_Safe_Balance.Text = T_CA_Safe_Balance.Text - T_CA_Transfer_Amount.Text
                End If
                'Insert funds table (-Value)
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                ' Each funds row is a full snapshot, and every column comes from the form's text
                ' boxes. At this point the chosen cheque box already holds the reduced value;
                ' every other balance is written as currently shown, so the boxes must reflect the
                ' stored state.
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
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Insert into fund_statement table (-Value)

                If RB_CA_Cashier.Checked = True Then
                    ' The two statements differ only in the Source literal. Validation guarantees
                    ' that one radio button is checked, so sql is always replaced here.
                    sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Cashier','Transfer Cheques',N'CHEQUES',@Notes,'2')"
                ElseIf RB_CA_Safe.Checked = True Then
                    sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Safe','Transfer Cheques',N'CHEQUES',@Notes,'2')"
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@EntryDate", Transfer_Date)
                cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@BalanceBefore", Balance_Before)
                ' BalanceAfter is the reduced cheque box of the chosen side. It pairs with the
                ' Balance_Before captured before the reduction, for example 600 and 350.
                cmd.Parameters.AddWithValue("@BalanceAfter", If(RB_CA_Cashier.Checked, T_Cashier_Cheque_Balance.Text, T_Safe_Cheque_Balance.Text))
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'insert into warehouse fund statement table (+Value to banks account)
                If CB_warehouse_Banks.Text <> "" Then
                    'Get ID and account_usd and account cheques from setup_warehouses
                    sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT2)
                    con.Close()
                    ' Row 0 is the first warehouse with a matching name. A match was confirmed
                    ' before any row was written, so Row 0 exists here.
                    WH_ID = DT2.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = DT2.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = DT2.Rows(0).ItemArray(2)
                    ' In a cheque transfer only the warehouse's cheque total drops, for example
                    ' 900 - 250 = 650; Account_USD passes through unchanged. Both radio branches
                    ' compute the same values.
                    If RB_CA_Cashier.Checked = True Then
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before - T_CA_Transfer_Amount.Text
                    ElseIf RB_CA_Safe.Checked = True Then
                        WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                        WH_Account_Cheques_After = WH_Account_Cheques_Before - T_CA_Transfer_Amount.Text
                    End If
                    ' The warehouse statement takes CB_Account.Text as Name. Its Entry_date is a
                    ' fresh Now() rather than Transfer_Date. Its before and after values are the
                    ' cheque totals just computed.
                    sql = " Insert Into Warehouse_Fund_Statement ( Employee,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Cashier','Transfer To Bank',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                    cmd.Parameters.AddWithValue("@Name", CB_Account.Text)
                    cmd.Parameters.AddWithValue("@EntryDate", Now())
                    cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
                    cmd.Parameters.AddWithValue("@BalanceBefore", WH_Account_Cheques_Before)
                    cmd.Parameters.AddWithValue("@BalanceAfter", WH_Account_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    'Update setup_warehouses Accounts 
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD, Account_Cheques=@Account_Cheques where Id=@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                    cmd.Parameters.AddWithValue("@ID", WH_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

            ElseIf Source = "Cash" Then
                'Update Accounts Balance (+Value)
                sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                ' This update and the Bank_History insert after it are the same as in the cheque
                ' branch; only the Reference text of the history row differs.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance", A_Balance)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Insert Bank_History table (Debit +Value)
                sql = " Insert Into Bank_History (Name,Employee,warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values ('',@Employee,@Warehouse,@Remarks,@EntryDate,@Debit,'0',@BalanceBefore,@BalanceAfter,'Transfer Cash to Bank',@A_ID,@A_ID,@A_ID,@Notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_CA_Transfer_Notes.Text)
                cmd.Parameters.AddWithValue("@EntryDate", Transfer_Date)
                cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@BalanceBefore", A_Balance_Before)
                cmd.Parameters.AddWithValue("@BalanceAfter", A_Balance)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Update funds (Cashier cash balance or safe cheque balance -Value)
                'Update Cashier Balance -- type Cashier OR safe Cheque--type Safe
                If RB_CA_Cashier.Checked = True Then
                    ' A cash transfer reduces the USD boxes of the chosen side instead of the
                    ' cheque boxes. For example, a cashier USD balance of 2000 minus 250 leaves
                    ' 1750. Balance_Before again holds the value from before the reduction.
                    Balance_Before = T_Cashier_Balance_USD.Text
                    T_Cashier_Balance_USD.Text = T_Cashier_Balance_USD.Text - T_CA_Transfer_Amount.Text
                    T_CA_Cashier_Balance.Text = T_CA_Cashier_Balance.Text - T_CA_Transfer_Amount.Text
                ElseIf RB_CA_Safe.Checked = True Then
                    Balance_Before = T_Safe_Usd_Balance.Text
                    T_Safe_Usd_Balance.Text = T_Safe_Usd_Balance.Text - T_CA_Transfer_Amount.Text
                    T_CA_Safe_Balance.Text = T_CA_Safe_Balance.Text - T_CA_Transfer_Amount.Text
                End If
                'Insert funds table (-Value)
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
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
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'Insert into fund_statement table (-Value)
                If RB_CA_Cashier.Checked = True Then
                    ' The Action 'Transfer Cash' and the Account MONEY mark this row as a cash
                    ' movement, where the cheque branch uses 'Transfer Cheques' and CHEQUES.
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Cashier','Transfer Cash',N'MONEY',@Notes,'2')"
                ElseIf RB_CA_Safe.Checked = True Then
                    sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Safe','Transfer Cash',N'MONEY',@Notes,'2')"
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@EntryDate", Transfer_Date)
                cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@BalanceBefore", Balance_Before)
                ' BalanceAfter picks the reduced USD box of the chosen side to match
                ' Balance_Before.
                cmd.Parameters.AddWithValue("@BalanceAfter", If(RB_CA_Cashier.Checked, T_Cashier_Balance_USD.Text, T_Safe_Usd_Balance.Text))
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                'insert into warehouse fund statement table (+Value to banks account)
                If CB_warehouse_Banks.Text <> "" Then
                    'Get ID and account_usd and account cheques from setup_warehouses
                    sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim Dt2 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Dt2)
                    con.Close()
                    ' The lookup uses the same conditions as Warehouse_Is_Active, so the earlier
                    ' check is what makes row 0 available here.
                    WH_ID = Dt2.Rows(0).ItemArray(0)
                    WH_Account_USD_Before = Dt2.Rows(0).ItemArray(1)
                    WH_Account_Cheques_Before = Dt2.Rows(0).ItemArray(2)
                    If RB_CA_Cashier.Checked = True Then
                        ' This mirrors the cheque case: USD drops by the amount, for example 5000
                        ' - 250 = 4750, while the cheque total passes through unchanged.
                        WH_Account_USD_After = WH_Account_USD_Before - T_CA_Transfer_Amount.Text
                        WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before)
                    ElseIf RB_CA_Safe.Checked = True Then
                        WH_Account_USD_After = WH_Account_USD_Before - T_CA_Transfer_Amount.Text
                        WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before)
                    End If
                    sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@EntryDate,'0',@Credit,@BalanceBefore,@BalanceAfter,'Cashier','Transfer To Bank',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                    cmd.Parameters.AddWithValue("@Name", CB_Account.Text)
                    cmd.Parameters.AddWithValue("@EntryDate", Now())
                    cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
                    ' Here the statement records the USD totals as before and after, where the
                    ' cheque branch records the cheque totals.
                    cmd.Parameters.AddWithValue("@BalanceBefore", WH_Account_USD_Before)
                    cmd.Parameters.AddWithValue("@BalanceAfter", WH_Account_USD_After)
                    cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    'Update setup_warehouses Accounts 
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD, Account_Cheques=@Account_Cheques where Id=@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
                    cmd.Parameters.AddWithValue("@ID", WH_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

            End If
            ' The message appears once every statement of the chosen branch has run without
            ' throwing. The inputs and radio buttons are then reset, so the next transfer must
            ' choose its source again, and Load_Summary runs.
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully transferred", MsgBoxStyle.Information)
            T_CA_Transfer_Amount.Clear()
            T_CA_Transfer_Notes.Clear()
            RB_CA_Cashier.Checked = False
            RB_CA_Safe.Checked = False
            Load_Summary()
        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every text change, and each change queries the database for an exact, non-deleted
    ''' supplier name.
    ''' </summary>
    Private Sub CB_TF_Supplier1_TextChanged(sender As Object, e As EventArgs) Handles CB_TF_Supplier1.TextChanged
        Try
            'Get ID from suppliers table
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_TF_Supplier1.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt1)
            con.Close()
            ' Rows(0) throws when no active supplier has exactly this name. The catch then clears
            ' both the box and S_ID1. Any text that matches no supplier, including a partly typed
            ' name, is therefore emptied at once.
            S_ID1 = Dt1.Rows(0).ItemArray(0)
        Catch ex As Exception
            CB_TF_Supplier1.Text = ""
            ' The catch handles every exception the same way, so a failed query also clears the
            ' selection.
            S_ID1 = ""
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup and clearing rule as the first supplier box, filling S_ID2 from CB_TF_Supplier2.
    ''' </summary>
    Private Sub CB_TF_Supplier2_TextChanged(sender As Object, e As EventArgs) Handles CB_TF_Supplier2.TextChanged
        Try
            'Get ID from suppliers table
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_TF_Supplier2.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt1)
            con.Close()
            S_ID2 = Dt1.Rows(0).ItemArray(0)
        Catch ex As Exception
            CB_TF_Supplier2.Text = ""
            S_ID2 = ""
        End Try
    End Sub

    ' True when the name is an active warehouse; the transfers check it before any row is written.
    Private Function Warehouse_Is_Active(Warehouse As String) As Boolean
        ' Counts non-deleted rows with exactly this name instead of reading one. Duplicate names
        ' still count as active, and the transfer then uses the first row its own select returns.
        Dim check As New SqlCommand("Select count(*) from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' ", con)
        check.Parameters.AddWithValue("@Warehouse", Warehouse)
        con.Open()
        ' ExecuteScalar returns an Object, which VB converts implicitly to Integer here. Any count
        ' of one or more makes the function return True.
        Dim Found As Integer = check.ExecuteScalar()
        con.Close()
        Return Found > 0
    End Function

End Class
