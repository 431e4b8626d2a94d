' Handles part of a funds form: it turns a supplier name chosen in either of two combo boxes into
' that supplier's ID, moves gold from the 18K or 21K safe balance into the main gold balance, and
' deducts money from a warehouse's main or secondary account. Every handler reuses the form-level
' sql, cmd, adp and con objects and opens and closes the one connection around each command, so
' each command expects the connection to be closed when it starts. A gold transfer first computes
' the new balances in the form's text boxes, then inserts a fresh funds row holding every balance,
' then writes a credit row and a debit row to Fund_Statement. The warehouse deduction re-reads the
' warehouse's balances, writes one Warehouse_Fund_Statement row and then updates Setup_Warehouses.
' Each successful action clears its inputs and calls Load_Summary so the displayed totals are
' reloaded.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resolves the name now shown in the second supplier box to its ID in S_ID2. Only suppliers
    ''' whose delete_flag is '0' are matched. If the name matches no row, Rows(0) throws, and the
    ''' Catch empties both the box and S_ID2, so later code sees an empty ID rather than a stale
    ''' one. If several live suppliers share the name, the first row returned is used.
    ''' </summary>
    Private Sub CB_TF_Supplier2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_TF_Supplier2.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_TF_Supplier2.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim row As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(row)
            con.Close()
            ' ItemArray(0) is the single ID column selected above.
            S_ID2 = row.Rows(0).ItemArray(0)

        Catch ex As Exception
            CB_TF_Supplier2.Text = ""
            S_ID2 = ""
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the second-supplier handler for the first box, writing S_ID1. On an unknown name or
    ''' a failed query, the box text and S_ID1 are both cleared.
    ''' </summary>
    Private Sub CB_TF_Supplier1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_TF_Supplier1.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_TF_Supplier1.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim row As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(row)
            con.Close()
            S_ID1 = row.Rows(0).ItemArray(0)
        Catch ex As Exception
            CB_TF_Supplier1.Text = ""
            S_ID1 = ""
        End Try
    End Sub
    Private Sub Button23_Click(sender As Object, e As EventArgs)
        Transfer_Date = Now
    End Sub

    ''' <summary>
    ''' Moves the amount typed in T_TR_18 out of the 18K safe balance and adds its converted weight
    ''' to the main gold balance. It refuses an empty amount, and it refuses an amount larger than
    ''' the 18K stock in T_SU_18; an amount equal to the stock passes. Text that is not numeric
    ''' makes CDbl throw here, and this handler does not catch that.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles B_Transfer_18_995.Click
        If T_TR_18.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If
        If CDbl(T_TR_18.Text) > CDbl(T_SU_18.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If

        ' A single timestamp is taken once, so the funds row and both statement rows carry the
        ' same Last_modified and Entry_date.
        Transfer_Date = Now
        ' Refresh_Accounts runs before the 18K balance is read, so the subtraction below uses
        ' whatever values it leaves in the balance boxes.
        Refresh_Accounts()
        ' Safe_Gold keeps the pre-transfer 18K balance so that it can be written as balance_before
        ' on the 18K statement row.
        Safe_Gold = T_Safe_Gold_Balance_18K.Text
        ' The string operands are converted implicitly to numbers for the subtraction, and the
        ' result is written back as text. For example, a balance of 120 less a transfer of 10
        ' leaves 110.
        T_Safe_Gold_Balance_18K.Text = Safe_Gold - T_TR_18.Text
        Dim Usd_Amount As String
        ' A purity pair typed by the user takes precedence over the configured conversion. Both
        ' boxes must be filled for this branch to run. For example, 10 × 750 / 995 gives about
        ' 7.538.
        If T_TR_Purity_A.Text <> "" And T_TR_Purity_B.Text <> "" Then
            Usd_Amount = T_TR_18.Text * T_TR_Purity_A.Text / T_TR_Purity_B.Text
        Else
            ' Main_Gold_Fund_Type is used here as a numeric divisor. The same text also becomes
            ' the suffix of the statement labels below, so it must be numeric text whenever it is
            ' not empty.
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                Usd_Amount = (T_TR_18.Text * Frm_Main.Stock_Type_18K_Value) / Frm_Main.Main_Gold_Fund_Type
            Else
                ' With no configured fund type, the divisor falls back to 995, which matches the
                ' fixed "995" labels used in the Else branch further down.
                Usd_Amount = T_TR_18.Text * Frm_Main.Stock_Type_18K_Value / 995
            End If
        End If
        ' For this one business name, the fixed ratio overrides every value computed above,
        ' including a user-entered purity pair. For example, 10 × 740 / 1000 gives 7.4.
        If Frm_Main.Business_Name = "Northwind Retail" Then
            Usd_Amount = T_TR_18.Text * 740 / 1000
        End If

        ' The main balance is captured before it is increased, so it can serve as balance_before
        ' on the debit statement row.
        Dim Gold_995_Old As String
        Gold_995_Old = T_Safe_Gold_Balance_Main.Text
        ' CDbl is applied to both parts so that the + adds numbers instead of joining two strings.
        ' For example, "50" + "7.4" gives 57.4 and not "507.4".
        T_Safe_Gold_Balance_Main.Text = CDbl(Gold_995_Old) + CDbl(Usd_Amount)

        ' A new funds row is inserted rather than an existing one being updated. The row records
        ' every balance box as it now reads, including the two boxes just changed, so all of those
        ' boxes must hold values the columns accept.
        sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By)
            values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,
      @Safe_Gold_21K,
      @Safe_Gold_14K,@Safe_Gold_24K,
      @Safe_Gold_22K,
      @Safe_Gold_995,
      @Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_modified,@Modified_By)"
        cmd = New SqlClient.SqlCommand(sql, con)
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
        ' The Finally closes the connection even if the insert fails. The exception still leaves
        ' the handler, so no statement rows are written in that case.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Both branches write the same pair of rows: a credit of the entered weight to the 18K
        ' account, and a debit of the converted weight to the main account. They differ only in
        ' labels. With a configured type, the action, notes and main account name are built from
        ' it; otherwise fixed "995" labels are used.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' The Account is fixed to GOLD 18K, Debit is fixed to '0' and Priority is fixed to
            ' '2'. The Credit value is the raw text of T_TR_18.
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@Balance_Before,@Balance_After,'Safe',@Action,N'GOLD 18K',@Notes,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_18.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_18K.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 18K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Notes", "Transfer Gold 18K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' This debit row uses the converted amount and the before and after values of the main
            ' balance, so the credit row and the debit row each describe their own account.
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Safe',@Action,@Account,@Notes,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Usd_Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Gold_995_Old)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 18K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Account", "Gold " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Notes", "Transfer Gold 18K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold 18K to 995',N'GOLD 18K','Transfer Gold 18K to 995','2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_18.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_18K.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Transfer Gold 18K to 995',N'GOLD 995','Transfer Gold 18K to 995','2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Usd_Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Gold_995_Old)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If


        ' The success message is shown only after all three inserts have run. An exception from
        ' any earlier command leaves the handler before this point.
        Cls_Other_Functions.LocalizedMsgBox("Transfer was successful")

        ' All the transfer boxes are cleared, not only the 18K box, so no amount from an earlier
        ' entry remains for the next transfer.
        CB_Stock_Type.Text = ""
        T_TR_14.Clear()
        T_TR_18.Clear()
        T_TR_21.Clear()
        T_TR_22.Clear()
        T_TR_24.Clear()
        T_TR_995.Clear()
        Load_Summary()
    End Sub

    Private Sub T_Safe_Usd_Balance_TextChanged(sender As Object, e As EventArgs) Handles T_Safe_Usd_Balance.TextChanged

    End Sub

    ''' <summary>
    ''' Performs the same transfer for 21K gold, using T_TR_21, the 21K stock check against T_SU_21,
    ''' the 21K configured value and a different fixed ratio for the named business. The 21K safe
    ''' balance is reduced, and the main gold balance is increased.
    ''' </summary>
    Private Sub Button23_Click_1(sender As Object, e As EventArgs) Handles B_Transfer_21_995.Click
        If T_TR_21.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If
        If CDbl(T_TR_21.Text) > CDbl(T_SU_21.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If
        Transfer_Date = Now
        Refresh_Accounts()
        Safe_Gold = T_Safe_Gold_Balance_21K.Text
        ' Safe_Gold is the same shared field that the 18K transfer uses, and it is reassigned here
        ' before use. For example, a balance of 80 less a transfer of 20 leaves 60.
        T_Safe_Gold_Balance_21K.Text = Safe_Gold - T_TR_21.Text
        Dim Usd_Amount As String
        If T_TR_Purity_A.Text <> "" And T_TR_Purity_B.Text <> "" Then
            Usd_Amount = T_TR_21.Text * T_TR_Purity_A.Text / T_TR_Purity_B.Text
        Else
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                Usd_Amount = (T_TR_21.Text * Frm_Main.Stock_Type_21K_Value) / Frm_Main.Main_Gold_Fund_Type
            Else
                Usd_Amount = T_TR_21.Text * Frm_Main.Stock_Type_21K_Value / 995
            End If
        End If
        ' The fixed ratio for 21K is applied: 20 × 861 / 1000 gives 17.22.
        If Frm_Main.Business_Name = "Northwind Retail" Then
            Usd_Amount = T_TR_21.Text * 861 / 1000
        End If

        Dim Gold_995_Old As String
        Gold_995_Old = T_Safe_Gold_Balance_Main.Text
        T_Safe_Gold_Balance_Main.Text = CDbl(Gold_995_Old) + CDbl(Usd_Amount)

        ' As with 18K, a full snapshot row is inserted. Here the updated 21K box and the updated
        ' main box go into their columns, and the 18K column receives the unchanged 18K balance.
        sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By)
            values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,
      @Safe_Gold_21K,
      @Safe_Gold_14K,@Safe_Gold_24K,
      @Safe_Gold_22K,
      @Safe_Gold_995,
      @Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_modified,@Modified_By)"
        cmd = New SqlClient.SqlCommand(sql, con)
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
        ' This open, execute and close sequence is not wrapped in Try, so an exception from the
        ' insert leaves the handler at this point.
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' The SQL text spans several source lines. The line breaks become whitespace inside
            ' the statement and do not change the columns or values.
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name
            ,@Entry_date
            ,'0',@Credit,@Balance_Before,
            @Balance_After
            ,'Safe',@Action,
            N'GOLD 21K',@Notes,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_21.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_21K.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 21K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Notes", "Transfer Gold 21K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' This is the debit row on the main account, and its account name is built from the
            ' configured fund type.
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe',@Action,@Account,@Notes,'2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Usd_Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Gold_995_Old)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Action", "Transfer Gold 21K to " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Account", "Gold " & Frm_Main.Main_Gold_Fund_Type)
            cmd.Parameters.AddWithValue("@Notes", "Transfer Gold 21K to " & Frm_Main.Main_Gold_Fund_Type)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' With no configured type, the action, account and notes are literal strings in the
            ' SQL, so only the numeric and user values are passed as parameters.
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date
            ,'0',@Credit,@Balance_Before,@Balance_After
,'Safe','Transfer Gold 21K to 995',N'GOLD 21K','Transfer Gold 21K to 995','2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Credit", T_TR_21.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_21K.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,
balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date
            ,@Debit,'0',@Balance_Before,@Balance_After
,'Safe','Transfer Gold 21K to 995',N'GOLD 995','Transfer Gold 21K to 995','2')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Usd_Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Gold_995_Old)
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
    ''' Deducts the amount typed in T_WF_Updated_Amount from the selected warehouse's main or
    ''' secondary account. It writes one statement row and then stores both balances back on the
    ''' warehouse record. Load_Warehouse_Funds_Grid runs before the checks below, so those checks
    ''' see WF_ID and the stored balances as they stand after that call.
    ''' </summary>
    Private Sub B_WF_Deduct_Click(sender As Object, e As EventArgs) Handles B_WF_Deduct.Click

        Load_Warehouse_Funds_Grid()

        If WF_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse Selection is Mandatory!")
            Exit Sub
        End If
        If T_WF_Updated_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Update Amount is Mandatory!")
            Exit Sub
        End If
        ' The before values must already have been filled in by selecting a warehouse. They are
        ' then overwritten from the database below, so the balances actually used come from the
        ' database and not from the screen.
        If WF_Balance_Main_Before = "" Or WF_Balance_Secondary_Before = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your warehouse first!")
            Exit Sub
        End If


        ' Both balances are read fresh for the selected ID. If the ID matches no row, Rows(0)
        ' throws, and this handler does not catch that.
        sql = "Select  Account_USD ,
                Account_Secondary 
            FROM Setup_warehouses where ID =@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", WF_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim row As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(row)
        con.Close()
        WF_Balance_Main_Before = row.Rows(0)("Account_USD")
        WF_Balance_Secondary_Before = row.Rows(0)("Account_Secondary")
        WF_Balance_Main_After = Math.Round(CDbl(WF_Balance_Main_Before) + CDbl(T_WF_Updated_Amount.Text), 2)
        WF_Balance_Secondary_After = WF_Balance_Secondary_Before

        ' Only one account changes per deduction. In each branch the other account's after value
        ' is set equal to its before value, so that the single UPDATE can write both columns.
        If RB_WF_Main.Checked = True Then

            ' An amount larger than the main balance is refused, while an equal amount brings it
            ' to zero. A negative amount is refused as well.
            If CDbl(WF_Balance_Main_Before) < CDbl(T_WF_Updated_Amount.Text) Or CDbl(T_WF_Updated_Amount.Text) < 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Amount doesn't exist in existing balance")
                Exit Sub
            End If
            ' For example, 150.25 less 50.10 gives 100.15. The result is rounded to two decimal
            ' places so that representation noise from the double subtraction is not stored.
            WF_Balance_Main_After = Math.Round(WF_Balance_Main_Before - T_WF_Updated_Amount.Text, 2)
            WF_Balance_Secondary_After = WF_Balance_Secondary_Before


            ' A deduction is recorded as a Credit with Debit set to '0'. The row is labelled
            ' MONEY, carries Priority '3' and is attributed to the Cashier source.
            sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY',@Entry_date,
   '0',@Credit,@Balance_Before,
   @Balance_After,'Cashier','Main Funds Adjustment',N'MONEY',
   N'Adjustment','3')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_WF_Remarks.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@WH_ID", WF_ID)
            ' The entry date is sent as a date value.
            cmd.Parameters.AddWithValue("@Entry_date", Now())
            cmd.Parameters.AddWithValue("@Credit", T_WF_Updated_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", WF_Balance_Main_Before)
            cmd.Parameters.AddWithValue("@Balance_After", WF_Balance_Main_After)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' The secondary account follows the same rule as the main account: the amount must not
            ' be negative and must not exceed the secondary balance, and an equal amount brings it
            ' to zero.
            If CDbl(WF_Balance_Secondary_Before) < CDbl(T_WF_Updated_Amount.Text) Or CDbl(T_WF_Updated_Amount.Text) < 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Amount doesn't exist in existing balance")
                Exit Sub
            End If
            WF_Balance_Secondary_After = Math.Round(WF_Balance_Secondary_Before - T_WF_Updated_Amount.Text, 2)
            WF_Balance_Main_After = WF_Balance_Main_Before

            ' The row uses the MONEY SECONDARY labels, and its before and after values come from
            ' the secondary balance.
            sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY SECONDARY',@Entry_date,
   '0',@Credit,@Balance_Before,
   @Balance_After,'Cashier','Main Funds Adjustment',N'MONEY SECONDARY',
   N'Adjustment','3')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_WF_Remarks.Text)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@WH_ID", WF_ID)
            cmd.Parameters.AddWithValue("@Entry_date", Now())
            cmd.Parameters.AddWithValue("@Credit", T_WF_Updated_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", WF_Balance_Secondary_Before)
            cmd.Parameters.AddWithValue("@Balance_After", WF_Balance_Secondary_After)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


        End If
        ' The statement row has already been inserted by the time this runs. The two commands are
        ' separate and are not joined in a transaction. Both columns are written every time, and
        ' the account that was not chosen receives its own unchanged value.
        sql = "Update Setup_Warehouses Set 
                Account_USD=@Account_USD,
                Account_Secondary=@Account_Secondary
                Where Id= @Id"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_USD", WF_Balance_Main_After)
        cmd.Parameters.AddWithValue("@Account_Secondary", WF_Balance_Secondary_After)
        cmd.Parameters.AddWithValue("@Id", WF_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_WF_Updated_Amount.Clear()
        ' WF_ID is cleared, so the next deduction is refused by the first check until a warehouse
        ' is selected again.
        WF_ID = ""
        T_WF_Remarks.Clear()
        T_WF_Balance_Main.Clear()
        T_WF_Balance_Secondary.Clear()

        Load_Summary()
    End Sub

    ''' <summary>
    ''' Swaps the visible page. The adjustment page is added and selected, and the summary page is
    ''' taken off the tab control, so only one of the two pages is present at a time.
    ''' </summary>
    Private Sub Button20_Click_1(sender As Object, e As EventArgs) Handles B_Warehouse_Fund_Adjustment.Click
        TC_Funds.Controls.Add(TP_Warehouse_Funds_Adjustment)
        TP_Warehouse_Funds_Adjustment.Show()
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Warehouse_Funds_Adjustment)
    End Sub

    ''' <summary>
    ''' Reverses the swap: the summary page is added back and selected, and the adjustment page is
    ''' removed.
    ''' </summary>
    Private Sub Button23_Click_2(sender As Object, e As EventArgs) Handles Button23.Click
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Warehouse_Funds_Adjustment)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    Private Sub CB_Bank2_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub


End Class
