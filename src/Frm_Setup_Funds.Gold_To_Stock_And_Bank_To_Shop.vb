' Handles three groups of actions on the funds setup form: moving a chosen gold karat from the
' funds into stock, moving money from a bank account into the cashier or safe as cash or cheques,
' and swapping tab pages and filtering supplier lists. Every database step reuses the form-wide
' sql, cmd, adp and con fields, opening con just before a call and closing it right after, so con
' must be closed when any handler starts. The gold handlers only validate the amount, set a stock
' type and confirm that the transfer warehouse has a Gold_Account_Barcodes row before handing off
' to Transfer_Gold_To_Stock. The bank handler updates the account balance, writes a bank history
' row, adjusts the on-screen balances, snapshots them into funds, logs a fund statement and then
' updates the warehouse totals, in that order.
Imports System.Data.SqlClient

Partial Public Class Frm_Setup_Funds
    Inherits Form

#Region "Transfer Stock"

    ''' <summary>
    ''' Validates the 14K transfer amount against the 14K stock amount, sets the stock type and
    ''' calls Transfer_Gold_To_Stock only when the chosen transfer warehouse has at least one
    ''' Gold_Account_Barcodes row.
    ''' </summary>
    Private Sub B_Transfer_14_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_14_Stock.Click

        ' Only an empty box stops here; text that is present but not numeric passes this test and
        ' makes CDbl throw on the next check.
        If T_TR_14.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If

        ' Only a larger amount is refused: with 10 in T_TR_14 and 10 in T_SU_14 the check passes,
        ' so moving the whole stock is allowed.
        If CDbl(T_TR_14.Text) > CDbl(T_SU_14.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        ' The stock type is set on the form before the lookup and the call, and it stays set even
        ' when the lookup below stops the transfer.
        CB_Stock_Type.Text = "14K"

        ' None of the selected columns are read afterwards; only whether the warehouse in
        ' CB_Warehouse_Transfer has any row decides if the transfer goes ahead.
        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once and Fill runs it again to load the rows; Fill uses
        ' the connection opened above and leaves it open, so the Close below is still needed.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()

        ' With no row the user is sent to configure the stock defaults and nothing is transferred.
        If check.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
        Else
            Transfer_Gold_To_Stock()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the 14K handler, reading T_TR_21 and T_SU_21 and setting the stock type to 21K.
    ''' </summary>
    Private Sub B_Transfer_21_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_21_Stock.Click
        If T_TR_21.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If

        ' As with 14K, an amount equal to the stock passes and only a larger one is refused.
        If CDbl(T_TR_21.Text) > CDbl(T_SU_21.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If
        CB_Stock_Type.Text = "21K"

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()

        If check.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
        Else
            Transfer_Gold_To_Stock()
        End If
    End Sub

    ''' <summary>
    ''' Same checks for 22K; here a missing row leaves through Exit Sub and the call sits after the
    ''' If, which has the same effect as the Else used by the 14K and 21K handlers.
    ''' </summary>
    Private Sub B_Transfer_22_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_22_Stock.Click

        If T_TR_22.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If

        If CDbl(T_TR_22.Text) > CDbl(T_SU_22.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        CB_Stock_Type.Text = "22K"

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()

        If check.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
            Exit Sub
        End If


        Transfer_Gold_To_Stock()
    End Sub

    ''' <summary>
    ''' Same flow for 24K, reading T_TR_24 and T_SU_24.
    ''' </summary>
    Private Sub B_Transfer_24_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_24_Stock.Click

        If T_TR_24.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If

        If CDbl(T_TR_24.Text) > CDbl(T_SU_24.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If
        CB_Stock_Type.Text = "24K"

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()

        If check.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
            Exit Sub
        End If


        Transfer_Gold_To_Stock()
    End Sub

    ''' <summary>
    ''' Same flow for the 995 amounts, except that the stock type can come from the main form
    ''' instead of a fixed label.
    ''' </summary>
    Private Sub B_Transfer_995_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_995_Stock.Click

        If T_TR_995.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If

        If CDbl(T_TR_995.Text) > CDbl(T_SU_995.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        ' A non-empty Main_Gold_Fund_Type on Frm_Main replaces the 995 label, so the stock type
        ' set here can differ from 995 even though the amounts come from the 995 boxes.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            CB_Stock_Type.Text = Frm_Main.Main_Gold_Fund_Type
        Else
            CB_Stock_Type.Text = "995"
        End If

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()

        If check.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
            Exit Sub
        End If

        Transfer_Gold_To_Stock()
    End Sub

    ''' <summary>
    ''' Moves an amount out of the bank account named in CB_Account into the cashier or safe, as
    ''' cheques or cash depending on Source, and records the move in the bank history, funds, fund
    ''' statement and warehouse tables.
    ''' </summary>
    Private Sub B_Transfer_Bank_Shop_Click(sender As Object, e As EventArgs) Handles B_Transfer_Bank_Shop.Click

        ' At least one of the cashier or safe options must be checked; every later branch tests
        ' the cashier option first, so cashier would win if both reported checked.
        If RB_CA_Cashier.Checked = False And RB_CA_Safe.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Source Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' A_ID must already hold a bank id from an earlier selection; here it is only a gate,
        ' because the account lookup below overwrites it from CB_Account.
        If A_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Only an empty amount is refused; non-numeric text fails later, after the bank balance
        ' has been computed.
        If T_CA_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        ' An empty warehouse and a warehouse that is not active give the same message.
        If CB_warehouse_Banks.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory")
            Exit Sub
        End If
        'Confirm the warehouse matches an active record before any row is written
        If Not Warehouse_Is_Active(CB_warehouse_Banks.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory")
            Exit Sub
        End If

        'Bank

        sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
        ' Looks the bank up by the name shown in CB_Account among non-deleted accounts; DG_Temp
        ' holds the result, and its first row supplies the id and balance, so at least one match
        ' is expected and the first wins when several match.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        A_ID = DG_Temp.Rows(0).Cells(0).Value.ToString()
        ' The balance is kept as text and converted implicitly when the amount is subtracted
        ' below.
        A_Balance = DG_Temp.Rows(0).Cells(1).Value.ToString()

        ' Refresh_Accounts runs after A_ID and A_Balance are read and before they are used.
        Refresh_Accounts()

        A_Balance_Before = A_Balance
        ' A balance of 1000 with 250 entered gives A_Balance_Before 1000 and A_Balance 750; both
        ' branches write these values to the account and to the bank history.
        A_Balance = A_Balance - T_CA_Transfer_Amount.Text

        ' One timestamp is shared by the bank history, funds and fund statement rows so they carry
        ' the same time. The warehouse statement instead takes Now when it is written, so its
        ' time is later.
        Transfer_Date = Now

        ' Source decides which balances move; any value other than Cheque or Cash skips every
        ' write, yet the success message, clearing and Load_Summary below still run.
        If Source = "Cheque" Then

            ' Each write below opens and closes con on its own with no transaction around them, so
            ' an exception partway through leaves the earlier writes in the database.
            sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance", A_Balance)
            cmd.Parameters.AddWithValue("@ID", A_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Records the outflow as a credit with debit 0, puts A_ID in S_ID, R_ID and A_ID
            ' alike, and leaves name, warehouse and remarks as empty strings, whereas the cash
            ' branch stores the warehouse and the notes.
            sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (" & "''," & "@Employee," & "''," & "''," & "@Entry_Date," & "'0'," & "@Credit," & "@Balance_Before," & "@Balance_After," & "'Transfer Cheque'," & "@A_ID," & "@A_ID," & "@A_ID," & "@Notes)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", A_Balance)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Balance_Before keeps the cheque balance text from before the increase for the fund
            ' statement; the cheque box and the combined box for that side both grow by the
            ' amount, e.g. 300 plus 200 gives 500.
            If RB_CA_Cashier.Checked = True Then
                Balance_Before = T_Cashier_Cheque_Balance.Text
                T_Cashier_Cheque_Balance.Text = CDbl(T_Cashier_Cheque_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)
                T_CA_Cashier_Balance.Text = CDbl(T_CA_Cashier_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)

            ElseIf RB_CA_Safe.Checked = True Then
                Balance_Before = T_Safe_Cheque_Balance.Text
                T_Safe_Cheque_Balance.Text = CDbl(T_Safe_Cheque_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)
                T_CA_Safe_Balance.Text = CDbl(T_CA_Safe_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)
            End If

            ' The funds row is a full snapshot of every balance box, so the box updates just above
            ' must come first or the row would carry the old cheque balance; boxes this transfer
            ' does not touch are written as they stand.
            sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (" & "@Safe_Usd," & "@Safe_Secondary," & "@Safe_Gold_18K," & "@Safe_Gold_21K," _
                 & "@Safe_Gold_14K," & "@Safe_Gold_24K," & "@Safe_Gold_22K," & "@Safe_Gold_995," & "@Cashier_Usd," & "@Safe_Cheques," & "@Cashier_Cheques," & "@Last_Modified," & "@Modified_By)"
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
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Holds the new cheque balance of whichever side was chosen, paired with
            ' Balance_Before in the statement row.
            Dim statementBalanceAfter As String = ""
            If RB_CA_Cashier.Checked = True Then
                ' The amount goes in Debit with Credit 0, account CHEQUES and priority 2; the
                ' cashier and safe versions differ only in the Source column.
                sql = " Insert Into Fund_Statement (Employee, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After,'Cashier','Transfer Bank to Cheques',N'CHEQUES'," & "@Notes,'2')"
                statementBalanceAfter = T_Cashier_Cheque_Balance.Text
            ElseIf RB_CA_Safe.Checked = True Then
                sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After,'Safe','Transfer Bank to Cheques',N'CHEQUES'," & "@Notes,'2')"
                statementBalanceAfter = T_Safe_Cheque_Balance.Text
            End If

            ' The parameters are shared by both statement versions, so each must keep the same
            ' parameter names.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", statementBalanceAfter)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' CB_warehouse_Banks was already required to be non-empty, so this block runs on every
            ' cheque transfer.
            If CB_warehouse_Banks.Text <> "" Then

                ' Re-reads the warehouse totals fresh from the database rather than from the form,
                ' so the before values reflect the stored state.
                sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                adp = New SqlDataAdapter(cmd)

                Dim check As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(check)
                con.Close()

                ' A match was confirmed before any row was written, so Row 0 exists here.
                WH_ID = check.Rows(0).ItemArray(0)
                WH_Account_USD_Before = check.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = check.Rows(0).ItemArray(2)

                ' Both options add the amount to the warehouse cheque total and keep the USD
                ' total, e.g. 500 in cheques plus 200 gives 700; the two branches compute the same
                ' values.
                If RB_CA_Cashier.Checked = True Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(T_CA_Transfer_Amount.Text)
                ElseIf RB_CA_Safe.Checked = True Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before)
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + CDbl(T_CA_Transfer_Amount.Text)
                End If

                ' The warehouse statement always names Cashier as its source, even when the safe
                ' was chosen, stores the bank account name in Name, and takes its time from Now
                ' rather than Transfer_Date.
                sql = " Insert Into Warehouse_Fund_Statement ( Employee,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@WH_ID," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After," & "'Cashier','Transfer From Bank',N'CHEQUES'," & "@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                cmd.Parameters.AddWithValue("@Name", CB_Account.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", Now)
                cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", WH_Account_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Both columns are written back, the USD one unchanged, so the warehouse row ends
                ' with exactly the totals computed above.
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

            ' The cash branch repeats the cheque flow but moves the USD balances instead of the
            ' cheque balances.
            sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance", A_Balance)
            cmd.Parameters.AddWithValue("@ID", A_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Unlike the cheque history row, this one stores the warehouse and copies the notes
            ' into both Remarks and Notes, with reference Transfer Bank to Cash.
            sql = " Insert Into Bank_History (Name,Employee,warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (" & "''," & "@Employee," & "@Warehouse," & "@Remarks," & "@Entry_Date," & "'0'," & "@Credit," & "@Balance_Before," & "@Balance_After," & "'Transfer Bank to Cash'," & "@A_ID," & "@A_ID," & "@A_ID," & "@Notes)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_CA_Transfer_Notes.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", A_Balance)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' With 1000 in the cashier USD box and 250 entered, Balance_Before is 1000 and the box
            ' becomes 1250; the combined cashier box grows by the same 250.
            If RB_CA_Cashier.Checked = True Then
                Balance_Before = T_Cashier_Balance_USD.Text
                T_Cashier_Balance_USD.Text = CDbl(T_Cashier_Balance_USD.Text) + CDbl(T_CA_Transfer_Amount.Text)
                T_CA_Cashier_Balance.Text = CDbl(T_CA_Cashier_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)

            ElseIf RB_CA_Safe.Checked = True Then
                Balance_Before = T_Safe_Usd_Balance.Text
                T_Safe_Usd_Balance.Text = CDbl(T_Safe_Usd_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)
                T_CA_Safe_Balance.Text = CDbl(T_CA_Safe_Balance.Text) + CDbl(T_CA_Transfer_Amount.Text)
            End If

            ' Same full snapshot as the cheque branch, now carrying the raised USD balance, so it
            ' must follow the box updates above.
            sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (" & "@Safe_Usd," & "@Safe_Secondary," & "@Safe_Gold_18K," & "@Safe_Gold_21K," _
                 & "@Safe_Gold_14K," & "@Safe_Gold_24K," & "@Safe_Gold_22K," & "@Safe_Gold_995," & "@Cashier_Usd," & "@Safe_Cheques," & "@Cashier_Cheques," & "@Last_Modified," & "@Modified_By)"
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
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Holds the new USD balance of whichever side was chosen for the statement row.
            Dim statementBalanceAfter As String = ""
            If RB_CA_Cashier.Checked = True Then
                ' Same layout as the cheque statement, but with action Transfer Bank to Cash and
                ' account MONEY.
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After,'Cashier','Transfer Bank to Cash'," & "N'MONEY'," & "@Notes,'2')"
                statementBalanceAfter = T_Cashier_Balance_USD.Text
            ElseIf RB_CA_Safe.Checked = True Then
                sql = " Insert Into Fund_Statement ( Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After,'Safe','Transfer Bank to Cash'," & "N'MONEY'," & "@Notes,'2')"
                statementBalanceAfter = T_Safe_Usd_Balance.Text
            End If
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", statementBalanceAfter)
            cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Always true at this point, since the warehouse was required earlier.
            If CB_warehouse_Banks.Text <> "" Then

                sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse_Banks.Text)
                adp = New SqlDataAdapter(cmd)

                Dim check As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(check)
                con.Close()

                ' Row 0 exists because the warehouse was confirmed active before any write.
                WH_ID = check.Rows(0).ItemArray(0)
                WH_Account_USD_Before = check.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = check.Rows(0).ItemArray(2)

                ' Here the USD total grows and the cheque total stays, e.g. 1000 plus 250 gives
                ' 1250 in USD; the cashier and safe branches again compute the same values.
                If RB_CA_Cashier.Checked = True Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(T_CA_Transfer_Amount.Text)
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before)
                ElseIf RB_CA_Safe.Checked = True Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + CDbl(T_CA_Transfer_Amount.Text)
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before)
                End If

                ' Records the USD totals as before and after under account MONEY and action
                ' Transfer To Bank, again with Cashier as source and the bank account name in
                ' Name.
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (" & "@Employee," & "@WH_ID," & "@Name," & "@Entry_Date," & "@Debit," & "'0'," & "@Balance_Before," & "@Balance_After," & "'Cashier','Transfer To Bank'," & "N'MONEY'," & "@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
                cmd.Parameters.AddWithValue("@Name", CB_Account.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", Now)
                cmd.Parameters.AddWithValue("@Debit", T_CA_Transfer_Amount.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", WH_Account_USD_Before)
                cmd.Parameters.AddWithValue("@Balance_After", WH_Account_USD_After)
                cmd.Parameters.AddWithValue("@Notes", T_CA_Transfer_Notes.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Writes both warehouse totals back, the cheque one unchanged.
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


        ' Shown after either branch, and also when Source matched neither branch.
        Cls_Other_Functions.LocalizedMsgBox("Amount Successfully transferred", MsgBoxStyle.Information, "")

        ' Clearing the amount, notes and both options means the next transfer has to be entered
        ' again from scratch.
        T_CA_Transfer_Amount.Clear()
        T_CA_Transfer_Notes.Clear()
        RB_CA_Cashier.Checked = False
        RB_CA_Safe.Checked = False

        ' Load_Summary runs last, after every write, so the summary is refreshed from the stored
        ' state.
        Load_Summary()

    End Sub
#End Region

    ''' <summary>
    ''' Shows the transfers page in place of the summary: it is added before it is selected, and the
    ''' summary page is removed so only one of the two is on the tab control.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        TC_Funds.Controls.Add(TP_Funds_Transfers)
        TP_Funds_Transfers.Show()
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Funds_Transfers)
    End Sub

    ''' <summary>
    ''' The reverse of Button18_Click: the summary page is added and selected and the transfers page
    ''' is removed.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Funds_Transfers)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' Refills the first supplier list with the non-deleted supplier names that contain the filter
    ''' text, on every keystroke.
    ''' </summary>
    Private Sub T_TF_Supplier1_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_TF_Supplier1_Filter.TextChanged
        CB_TF_Supplier1.Items.Clear()

        ' The filter is wrapped in % on both sides, so an empty filter lists all non-deleted
        ' suppliers, and % or _ typed by the user act as LIKE wildcards.
        sql = " select Name  FROM Suppliers  where delete_flag='0' and Name like '%' + @Filter + '%'  order by Name  asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_TF_Supplier1_Filter.Text)
        adp = New SqlDataAdapter(cmd)
        Dim chk As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(chk)
        con.Close()
        Try
            Dim i As Integer = 0
            ' The loop body runs before the count is checked, so with no rows Rows(0) throws, the
            ' empty Catch swallows it, and the list stays empty.
            Do
                CB_TF_Supplier1.Items.Add(chk.Rows(i).ItemArray(0))
                i += 1
            Loop Until i = chk.Rows.Count
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same as the first supplier filter, filling CB_TF_Supplier2 from T_TF_Supplier2_Filter.
    ''' </summary>
    Private Sub T_TF_Supplier2_Filter_TextChanged(sender As Object, e As EventArgs) Handles T_TF_Supplier2_Filter.TextChanged
        CB_TF_Supplier2.Items.Clear()

        sql = " select Name  FROM Suppliers  where delete_flag='0' and Name like '%' + @Filter + '%'  order by Name  asc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Filter", T_TF_Supplier2_Filter.Text)
        adp = New SqlDataAdapter(cmd)
        Dim chk As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(chk)
        con.Close()
        Try
            Dim i As Integer = 0
            ' As above, a result with no rows ends in a swallowed exception and an empty list.
            Do
                CB_TF_Supplier2.Items.Add(chk.Rows(i).ItemArray(0))
                i += 1
            Loop Until i = chk.Rows.Count
        Catch
        End Try
    End Sub

End Class
