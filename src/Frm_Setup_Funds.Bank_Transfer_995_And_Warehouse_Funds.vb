' Handles fund movements on the setup form: moving money between two bank accounts, converting 22K
' or 24K safe gold into the main gold fund, adding adjustments to a warehouse's two currency
' balances, and listing warehouse balances. Each handler checks its text-box input, reads current
' balances from the database or from the form's balance text boxes, computes the new balances,
' then writes both the new balance and ledger rows that record before and after values. In these
' ledgers the row for the side that loses value carries the amount in Credit, and the row for the
' side that gains carries it in Debit. The bank transfer runs its writes inside one SQL
' transaction, while the gold and warehouse handlers open and close the shared connection around
' each statement. A warehouse adjustment needs a row picked in DG_WF first, because that click
' sets WF_ID and the before balances.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    ''' <summary>
    ''' Moves T_CA_Transfer_Amount from the account named in CB_Account to the one in CB_Bank2,
    ''' updates both Setup_Accounts balances and writes one Bank_History row for each side. Example:
    ''' a source balance of 1000, a destination balance of 300 and an amount of 250 give a source of
    ''' 750 with a Credit row from 1000 to 750, and a destination of 550 with a Debit row from 300
    ''' to 550.
    ''' </summary>
    Private Sub Button24_Click_1(sender As Object, e As EventArgs) Handles Button24.Click
        ' Only emptiness is checked here. A non-numeric amount gets past these checks and fails
        ' later, at the arithmetic on the balance.
        If CB_Account.Text = "" Or CB_Bank2.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_CA_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
        Else

            ' Captured once so that both history rows carry the same timestamp.
            Transfer_Date = Now
            ' The source row is read before the transaction starts. Only non-deleted accounts
            ' match, and the lines below expect at least one row to come back.
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' The result passes through the DG_Temp grid. Row 0's ID and Balance, columns 0 and 1
            ' in query order, become the working values.
            DG_Temp.DataSource = dt
            A_ID = DG_Temp.Item(0, 0).Value.ToString
            A_Balance = DG_Temp.Item(1, 0).Value.ToString
            A_Balance_Before = A_Balance
            ' The subtraction relies on implicit numeric conversion of the text values. The
            ' pre-transfer value is kept in A_Balance_Before for the history row.
            A_Balance = A_Balance - T_CA_Transfer_Amount.Text

            con.Open()
            ' From here on, every write and the destination lookup share tr, so a failure anywhere
            ' rolls back both balance updates and both history rows together.
            Dim tr As SqlTransaction = con.BeginTransaction()
            Try
            sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = tr
            cmd.Parameters.AddWithValue("@Balance", A_Balance)
            cmd.Parameters.AddWithValue("@ID", A_ID)
            cmd.ExecuteNonQuery()

            ' Source side: Debit is '0' and Credit holds the amount. S_ID, R_ID and A_ID all
            ' receive the same account ID.
            sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values ('',@Employee,'','',@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,@Reference,@A_ID,@A_ID,@A_ID,@Notes)"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = tr
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", A_Balance)
            cmd.Parameters.AddWithValue("@Reference", "Transfer to Bank " & CB_Bank2.Text)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            cmd.ExecuteNonQuery()

            ' The destination lookup must carry tr. On a connection with an open local
            ' transaction, every command has to be enlisted in that transaction.
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Bank2.Text)
            cmd.Transaction = tr
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As DataTable = New DataTable()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)

            DG_Temp.DataSource = dt2
            A_ID = DG_Temp.Item(0, 0).Value.ToString
            A_Balance = DG_Temp.Item(1, 0).Value.ToString
            A_Balance_Before = A_Balance
            ' CDbl forces numeric addition here. With + on two strings, VB would join the text
            ' instead of adding the numbers.
            A_Balance = CDbl(A_Balance) + CDbl(T_CA_Transfer_Amount.Text)


            sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = tr
            cmd.Parameters.AddWithValue("@Balance", A_Balance)
            cmd.Parameters.AddWithValue("@ID", A_ID)
            cmd.ExecuteNonQuery()
            ' Destination side mirrors the source row, with the amount in Debit and '0' in Credit.
            sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values ('',@Employee,'','',@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,@Reference,@A_ID,@A_ID,@A_ID,@Notes)"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = tr
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", A_Balance)
            cmd.Parameters.AddWithValue("@Reference", "Transfer From Bank " & CB_Account.Text)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            cmd.ExecuteNonQuery()
            tr.Commit()
            Catch
                ' Rolls back and then rethrows, so the success message below is not reached for a
                ' failed transfer. Finally closes the connection in both cases.
                tr.Rollback()
                Throw
            Finally
                con.Close()
            End Try

            ' Resets the shared account fields after the transfer so that later code does not pick
            ' up this account's ID or balance.
            A_ID = ""
            A_Balance = ""

            Cls_Other_Functions.LocalizedMsgBox("Transfer was successful")
        End If

    End Sub

    Private Sub CB_Warehouse_From_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse_From.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Converts T_TR_22 grams of 22K safe gold into the main gold fund. The 22K balance drops by
    ''' the amount and the main balance rises by the converted grams. A full funds snapshot row is
    ''' inserted, and two Fund_Statement rows record the two sides.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles B_Transfer_22_995.Click
        If T_TR_22.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If
        ' The amount may equal the stock shown in T_SU_22; only a larger amount is refused. Both
        ' texts must be numeric, or CDbl throws.
        If CDbl(T_TR_22.Text) > CDbl(T_SU_22.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        Dim Transfer_Gold, Gold_995_Grams As String
        Transfer_Date = Now
        ' Refresh_Accounts runs before the safe balance text boxes are read. The new balances are
        ' computed from those text boxes, not from a separate query.
        Refresh_Accounts()
        Safe_Gold = T_Safe_Gold_Balance_22K.Text
        ' Safe_Gold keeps the pre-transfer 22K balance, which becomes balance_before in the credit
        ' statement row.
        T_Safe_Gold_Balance_22K.Text = Safe_Gold - T_TR_22.Text

        ' Converted grams = amount × numerator ÷ denominator. The manual purity boxes win when
        ' both are filled. Otherwise the configured fund type text serves as the divisor, with 995
        ' as the fallback. Example: 10 grams with purity boxes 900 and 1000 gives 10 × 900 ÷ 1000
        ' = 9.
        If T_TR_Purity_A.Text <> "" And T_TR_Purity_B.Text <> "" Then
            Gold_995_Grams = T_TR_22.Text * T_TR_Purity_A.Text / T_TR_Purity_B.Text
        Else
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                Gold_995_Grams = T_TR_22.Text * Frm_Main.Stock_Type_22K_Value / Frm_Main.Main_Gold_Fund_Type
            Else
                Gold_995_Grams = T_TR_22.Text * Frm_Main.Stock_Type_22K_Value / 995
            End If
        End If
        ' For one specific business name the ratio is fixed at 900/1000. This runs after the
        ' branches above and replaces whatever they produced.
        If Frm_Main.Business_Name = "Sample Bullion Trading" Then Gold_995_Grams = T_TR_22.Text * 900 / 1000
        ' Transfer_Gold holds the main balance before the addition. It is written later as
        ' balance_before of the debit row.
        Transfer_Gold = T_Safe_Gold_Balance_Main.Text
        T_Safe_Gold_Balance_Main.Text = CDbl(Transfer_Gold) + CDbl(Gold_995_Grams)

        ' Inserts a new funds row as a full snapshot. Every balance column is taken from the
        ' form's text boxes, so only the 22K and main gold values reflect this transfer.
        sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By)
            values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,
      @Safe_Gold_21K,
      @Safe_Gold_14K,@Safe_Gold_24K,
      @Safe_Gold_22K,
      @Safe_Gold_995,
      @Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_Modified,@Modified_By)"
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
        cmd.Parameters.AddWithValue("@Last_Modified", Transfer_Date)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        ' There is no transaction here. The snapshot and each statement row run on their own open
        ' and close of the connection, so rows written before a failing statement remain in place.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' When a fund type is configured, the action text and the debit account name include it.
        ' Otherwise the fixed text 'Transfer Gold 22K to 995' and the account 'GOLD 995' are used.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' Credit row for the 22K account: the amount goes out, and the balance moves from
            ' Safe_Gold to the new 22K balance. The Action text is also written into Notes.
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,'0',@Credit,@Balance_Before,@Balance_After
,'Safe',@Action,N'Gold 22K',@Action,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_22.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_22K.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 22K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Debit row for the main gold account: the converted grams come in, and the balance
            ' moves from Transfer_Gold to the new main balance.
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe',@Action,@Account,@Action,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Gold_995_Grams)
            cmd.Parameters.AddWithValue("@Balance_Before", Transfer_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 22K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Account", "Gold " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,'0',@Credit,@Balance_Before,@Balance_After
,'Safe','Transfer Gold 22K to 995',N'GOLD 22K','Transfer Gold 22K to 995','2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_22.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_22K.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe','Transfer Gold 22K to 995',N'GOLD 995','Transfer Gold 22K to 995','2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Gold_995_Grams)
            cmd.Parameters.AddWithValue("@Balance_Before", Transfer_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


        ' After the writes, the six transfer inputs and the stock type are cleared, and then
        ' Load_Summary is called.
        Cls_Other_Functions.LocalizedMsgBox("Transfer was successful")
        CB_Stock_Type.Text = ""
        T_TR_14.Clear()
        T_TR_18.Clear()
        T_TR_21.Clear()
        T_TR_22.Clear()
        T_TR_24.Clear()
        T_TR_995.Clear()
        Load_Summary()
    End Sub

    Private Sub RB_DR_USD_CheckedChanged(sender As Object, e As EventArgs) Handles RB_DR_USD.CheckedChanged

    End Sub

    ''' <summary>
    ''' Adds T_WF_Updated_Amount to one of the selected warehouse's two balances, chosen by
    ''' RB_WF_Main. It writes one Warehouse_Fund_Statement row and then stores both balances back in
    ''' Setup_Warehouses.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_WF_Add.Click
        Load_Warehouse_Funds_Grid()
        ' WF_ID and the before balances are set by the DG_WF click handler. These checks stop the
        ' update until a row has been picked.
        If WF_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse Selection is Mandatory!")
            Exit Sub
        End If
        If T_WF_Updated_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Update Amount is Mandatory!")
            Exit Sub
        End If
        If WF_Balance_Main_Before = "" Or WF_Balance_Secondary_Before = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your warehouse first!")
            Exit Sub
        End If
        ' The grid balances serve only as a selection check. The stored values are re-read by ID
        ' here and replace them before any arithmetic.
        sql = "Select  Account_USD ,
                Account_Secondary 
            FROM Setup_warehouses where ID =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", WF_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        WF_Balance_Main_Before = dt.Rows(0)("Account_USD")
        WF_Balance_Secondary_Before = dt.Rows(0)("Account_Secondary")
        ' The main balance after is rounded to 2 places; for example, 1200.50 + 99.499 = 1299.999
        ' becomes 1300. A negative amount lowers the balance but is still written to the Debit
        ' column. The secondary balance stays as read unless the secondary branch runs.
        WF_Balance_Main_After = Math.Round(CDbl(WF_Balance_Main_Before) + CDbl(T_WF_Updated_Amount.Text), 2)
        WF_Balance_Secondary_After = WF_Balance_Secondary_Before

        If RB_WF_Main.Checked = True Then
            sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY',@Entry_Date,
   @Debit,'0',@Balance_Before,
   @Balance_After,'Cashier','Main Funds Adjustment',N'MONEY',
   N'Adjustment','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_WF_Remarks.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@WH_ID", WF_ID)
            ' The entry date is passed as a DateTime.
            cmd.Parameters.AddWithValue("@Entry_Date", Now)
            cmd.Parameters.AddWithValue("@Debit", T_WF_Updated_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", WF_Balance_Main_Before)
            cmd.Parameters.AddWithValue("@Balance_After", WF_Balance_Main_After)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' In the secondary branch the roles swap: the secondary balance gets the rounded sum,
            ' and the main balance is written back exactly as read.
            WF_Balance_Secondary_After = Math.Round(CDbl(WF_Balance_Secondary_Before) + CDbl(T_WF_Updated_Amount.Text), 2)
            WF_Balance_Main_After = WF_Balance_Main_Before

            sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY SECONDARY',@Entry_Date,
   @Debit,'0',@Balance_Before,
   @Balance_After,'Cashier','Main Funds Adjustment',N'MONEY SECONDARY',
   N'Adjustment','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_WF_Remarks.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@WH_ID", WF_ID)
            cmd.Parameters.AddWithValue("@Entry_Date", Now)
            cmd.Parameters.AddWithValue("@Debit", T_WF_Updated_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", WF_Balance_Secondary_Before)
            cmd.Parameters.AddWithValue("@Balance_After", WF_Balance_Secondary_After)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' Both columns are written on every adjustment. The column that was not adjusted receives
        ' its freshly read value, so its stored amount does not change.
        sql = "Update Setup_Warehouses Set 
                Account_USD=@Account_USD,
                Account_Secondary=@Account_Secondary
                Where Id= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_USD", WF_Balance_Main_After)
        cmd.Parameters.AddWithValue("@Account_Secondary", WF_Balance_Secondary_After)
        cmd.Parameters.AddWithValue("@ID", WF_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        T_WF_Updated_Amount.Clear()
        ' Clearing WF_ID means the next adjustment needs a fresh selection in the grid.
        WF_ID = ""
        T_WF_Remarks.Clear()
        T_WF_Balance_Main.Clear()
        T_WF_Balance_Secondary.Clear()

        Load_Summary()
    End Sub

    Private Sub TP_Warehouse_Funds_Adjustment_Click(sender As Object, e As EventArgs) Handles TP_Warehouse_Funds_Adjustment.Click
    End Sub

    ''' <summary>
    ''' Copies the selected warehouse's ID, its name from column 2 and both balances into the
    ''' adjustment text boxes and the shared fields that the update handler reads.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_WF.CellContentClick
        ' The selection is read from SelectedRows(0), not from e.RowIndex, and a click on the
        ' grid's last row is ignored.
        If DG_WF.SelectedRows(0).Index = DG_WF.RowCount - 1 Then Exit Sub
        WF_ID = DG_WF.Item("ID", DG_WF.SelectedRows(0).Index).Value.ToString()
        T_WF_WAREHOUSE.Text = DG_WF.Item(2, DG_WF.SelectedRows(0).Index).Value.ToString()
        ' Columns are found by "Account_" plus the currency label, so the label USD reads
        ' Account_USD; Load_Warehouse_Funds_Grid names the columns by the same labels. The update
        ' handler reads the fixed Account_USD and Account_Secondary columns.
        T_WF_Balance_Main.Text = DG_WF.Item("Account_" & Frm_Main.Main_Currency_Label, DG_WF.SelectedRows(0).Index).Value.ToString()
        WF_Balance_Main_Before = DG_WF.Item("Account_" & Frm_Main.Main_Currency_Label, DG_WF.SelectedRows(0).Index).Value.ToString()
        T_WF_Balance_Secondary.Text = DG_WF.Item("Account_" & Frm_Main.Secondary_Currency_Label, DG_WF.SelectedRows(0).Index).Value.ToString()
        WF_Balance_Secondary_Before = DG_WF.Item("Account_" & Frm_Main.Secondary_Currency_Label, DG_WF.SelectedRows(0).Index).Value.ToString()
    End Sub

    ''' <summary>
    ''' Follows the same flow as the 22K conversion, but uses the 24K balance, T_TR_24 and
    ''' Stock_Type_24K_Value, and the statement rows name the 24K account.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles B_Transfer_24_995.Click
        If T_TR_24.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If
        If CDbl(T_TR_24.Text) > CDbl(T_SU_24.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        Dim Transfer_Gold, Gold_995_Grams As String
        Transfer_Date = Now
        Refresh_Accounts()
        Safe_Gold = T_Safe_Gold_Balance_24K.Text
        T_Safe_Gold_Balance_24K.Text = Safe_Gold - T_TR_24.Text

        If T_TR_Purity_A.Text <> "" And T_TR_Purity_B.Text <> "" Then
            Gold_995_Grams = T_TR_24.Text * T_TR_Purity_A.Text / T_TR_Purity_B.Text
        Else
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                Gold_995_Grams = T_TR_24.Text * Frm_Main.Stock_Type_24K_Value / Frm_Main.Main_Gold_Fund_Type
            Else
                Gold_995_Grams = T_TR_24.Text * Frm_Main.Stock_Type_24K_Value / 995
            End If
        End If
        ' Unlike the 22K handler, the business-name override here makes the converted grams equal
        ' to the transferred amount, one to one.
        If Frm_Main.Business_Name = "Sample Bullion Trading" Then Gold_995_Grams = CDbl(T_TR_24.Text)
        Transfer_Gold = T_Safe_Gold_Balance_Main.Text
        T_Safe_Gold_Balance_Main.Text = CDbl(Transfer_Gold) + CDbl(Gold_995_Grams)


        sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By)
            values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,
      @Safe_Gold_21K,
      @Safe_Gold_14K,@Safe_Gold_24K,
      @Safe_Gold_22K,
      @Safe_Gold_995,
      @Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_Modified,@Modified_By)"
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
        cmd.Parameters.AddWithValue("@Last_Modified", Transfer_Date)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Uses the same credit-then-debit pair of statement rows as the 22K handler, with 24K in
        ' the Action and Account texts.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,'0',@Credit,@Balance_Before,@Balance_After
,'Safe',@Action,N'Gold 24K',@Action,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_24.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_24K.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 24K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe',@Action,@Account,@Action,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Gold_995_Grams)
            cmd.Parameters.AddWithValue("@Balance_Before", Transfer_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 24K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Account", "Gold " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,'0',@Credit,@Balance_Before,@Balance_After
,'Safe','Transfer Gold 24K to 995',N'GOLD 24K','Transfer Gold 24K to 995','2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_24.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_24K.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe','Transfer Gold 24K to 995',N'GOLD 995','Transfer Gold 24K to 995','2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Gold_995_Grams)
            cmd.Parameters.AddWithValue("@Balance_Before", Transfer_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        Cls_Other_Functions.LocalizedMsgBox("Transfer was successful")
        CB_Stock_Type.Text = ""
        T_TR_14.Clear()
        T_TR_18.Clear()
        T_TR_21.Clear()
        T_TR_22.Clear()
        T_TR_24.Clear()
        T_TR_995.Clear()
        Load_Summary()
    End Sub


    ''' <summary>
    ''' Lists non-deleted warehouses into DG_Warehouses in ascending ID order. The currency labels
    ''' are concatenated into the column aliases, so the headers follow Frm_Main's current labels.
    ''' </summary>
    Private Sub B_Refresh_Warehouse_Funds_Click(sender As Object, e As EventArgs) Handles BP_Refresh_Warehouse_Funds.Click
        sql = " select Warehouse as [Branch/Warehouse],Account_USD as [ Account+ " & Frm_Main.Main_Currency_Label & "],
            Account_Secondary as [ Account+ " & Frm_Main.Secondary_Currency_Label & "],
            Account_Cheques 
            FROM Setup_Warehouses 
            where delete_flag='0' 
            order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Warehouses.DataSource = dt
    End Sub

    ''' <summary>
    ''' Keeps T_TF_Safe_Gold_Balance_18K showing the same text as the 18K safe balance on every
    ''' change.
    ''' </summary>
    Private Sub T_Safe_Gold_Balance_18K_TextChanged(sender As Object, e As EventArgs) Handles T_Safe_Gold_Balance_18K.TextChanged
        T_TF_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text
    End Sub

End Class
