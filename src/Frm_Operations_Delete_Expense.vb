' Lets a user list and soft-delete either expenses or purchases from suppliers, chosen by the
' public Type field, which must be set before the form is shown. B_Search_Click loads rows that
' are not deleted into the grid DG, matching either one E_ID or a date range, optionally limited
' to a warehouse. Clicking a row's content asks for confirmation. It then runs one SQL transaction
' that flags the row deleted, writes a reversing statement line and overwrites the account or
' supplier balance with a recomputed figure. The delete handler reads the values for the reversal
' by column position from the selected grid row, so the select lists in B_Search_Click and those
' indices must change together. All handlers share one connection, command and adapter, and each
' handler opens and closes the connection around its own use.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text

''' <summary>
''' Form used for both deletion flows. Type decides which tables are queried and updated, and the
''' title changes when Type is "Supplier".
''' </summary>
Public Class Frm_Operations_Delete_Expense
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Type As String
    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Secondary As String
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim Safe_Gold_Balance_After_24K As String
    Dim Safe_Gold_Balance_After_22K As String
    Dim Safe_Gold_Balance_After_995 As String
    Dim GP_995 As String
    Dim GP_22K As String
    Dim GP_24K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After As String
    Dim Entry_Date As String
    Dim Safe_Gold As String
    Dim Safe_Usd_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String

    ''' <summary>
    ''' Shared across the delete handler so the Catch block can roll back whatever transaction was
    ''' begun in the Try block.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' String flag, "0" for success and "1" for failure. It decides whether the list is refreshed
    ''' after a delete attempt.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

    End Sub

    Private Sub L_Warehouse_Click(sender As Object, e As EventArgs) Handles L_Warehouse.Click

    End Sub

    Private Sub Frm_Lookup_Expense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Uses the first entry in appSettings as the connection string. The connection is created
        ' here once and reused by every later handler.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        CB_Warehouse.Items.Clear()
        ' Binds the warehouse list from the main form, then preselects the user's default
        ' warehouse by its display text.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' When the main form's Gen_Update_Warehouse is "OFF", the user stays on the default
        ' warehouse and cannot change it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' With the flag at "0", the combo is also blanked. B_Search_Click then adds no warehouse
        ' filter, because it requires both a non-empty text and the flag at "1".
        If Frm_Main.Add_Warehouse_On_Common_Forms = "0" Then
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse.Text = ""
        Else
            CB_Warehouse.Visible = True
        End If

        ' Only the title depends on Type here. The queries and the delete logic branch on Type
        ' later.
        If Type = "Supplier" Then
            Me.Text = "Delete Purchase From Supplier"
        End If

    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid row is never deleted; the handler returns before asking for confirmation.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If

        Dim msg = "Are you sure you want to Delete the Selected Entry ?"
        ' DefaultButton2 makes No the default button, so pressing Enter cancels instead of
        ' deleting.
        Dim style = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo
        Dim title = "Confirm Delete !"
        Dim response = LocalizedMsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then    ' User chose Yes.
        Else    ' User chose No.
            Exit Sub
        End If

        Try
            ' Closes any open connection first, so the transaction always starts on a freshly
            ' opened connection.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            ' Resets the flag, because a failure on an earlier click would otherwise block the
            ' refresh after this attempt.
            Transaction_Failed = "0"
            Dim Expense_Type As String
            Dim Expense_Paid As String
            If Type = "Expense" Then

                ' Soft delete: the row stays in Expenses with delete_Flag '1', and B_Search_Click
                ' filters on delete_flag='0', so the row drops out of the list.
                sql = " update Expenses set delete_Flag='1',delete_user=@Delete_User,
                    delete_date=@Delete_Date  where E_id= @E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                ' CStr(Now) stores the timestamp as text in the current culture's date format.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@E_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                Dim New_Balance As String
                Dim Balance_Before As String
                ' Arithmetic on these grid strings relies on VB's implicit string-to-number
                ' conversion. A non-numeric cell throws here, which sends control to the Catch
                ' block and rolls back the update above.
                Expense_Type = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Dim Expense_Amount As String = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                ' Takes the column 6 value away from the column 9 value. For example, "1500" minus
                ' "200" gives 1300, which is stored as text.
                New_Balance = Expense_Type - Expense_Amount
                Balance_Before = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Dim Supplier_ID As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                ' Appends a statement line with the amount as Debit, Credit '0' and Priority '7'.
                ' The balance before and after are the two figures from the grid row and the
                ' subtraction.
                sql = " Insert Into Other_Account_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'DELETE EXPENSE',@S_ID,@R_ID,'7')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit", Expense_Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Expense_Type)
                cmd.Parameters.AddWithValue("@Balance_After", New_Balance)
                ' S_ID gets the column 10 value, which the next statement also uses as the ID of
                ' the Other_Accounts row to update. R_ID gets the column 1 value.
                cmd.Parameters.AddWithValue("@S_ID", Balance_Before)
                cmd.Parameters.AddWithValue("@R_ID", Supplier_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Overwrites the stored balance with the same figure written as balance_after, so
                ' the statement line and the account agree once the transaction commits.
                sql = " Update Other_Accounts set Account_Balance = @Account_Balance where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", New_Balance)
                cmd.Parameters.AddWithValue("@ID", Balance_Before)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            Else
                Dim Purchase_Balance_Usd As String
                Dim Purchase_Balance_Grams As String
                Dim New_Balance_Usd As String
                Dim Balance_Before_Usd As String
                Dim Balance_Before_Grams As String
                ' Rows with Add_Funds "1" are refused before any write. Exit Sub runs the Finally
                ' block, whose Close rolls back the open, uncommitted transaction. No failure
                ' message is shown and the list is not refreshed.
                If DG.Item("Add_Funds", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                    LocalizedMsgBox("Operation Not Allowed. Need to Reverse it from (Purchase from Supplier)")
                    Exit Sub
                End If
                ' Same soft-delete pattern as for expenses, applied to Supplier_Purchases.
                sql = " update Supplier_Purchases set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where E_id= @E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@E_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                Purchase_Balance_Usd = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
                Balance_Before_Usd = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Purchase_Balance_Grams = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Dim Purchase_Grams As String = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                ' Empty cells become "0" because converting an empty string to a number throws.
                ' Only these two gram/amount values get this guard.
                If Purchase_Grams = "" Then
                    Purchase_Grams = "0"
                End If
                If Purchase_Balance_Grams = "" Then
                    Purchase_Balance_Grams = "0"
                End If
                ' Gold figure: column 10 minus Purchase_Grams. For example, 50 minus 12.5 gives
                ' 37.5, which is written as balance_after_Grams and as Account_Balance_Gold.
                Balance_Before_Grams = Balance_Before_Usd - Purchase_Grams
                ' Money figure: column 9 minus column 6. For example, 1500 minus 200 gives 1300,
                ' which becomes both balance_after_Dollar and the supplier's Account_Balance.
                New_Balance_Usd = Purchase_Balance_Usd - Purchase_Balance_Grams
                ' Column 11 is used both as S_ID on the statement line and as the ID of the
                ' Suppliers row updated below.
                Expense_Paid = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                Dim Supplier_ID As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                'Debit = owe supplier
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,
                    balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,
                            balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,
                     @Balance_After_Dollar,@Debit_Grams,'0',
                     @Balance_Before_Grams,@Balance_After_Grams,'DELETE PURCHASE FROM SUPPLIER',
                     @S_ID,@R_ID,'7')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit_Dollar", Purchase_Balance_Grams)
                cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Purchase_Balance_Usd)
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", New_Balance_Usd)
                cmd.Parameters.AddWithValue("@Debit_Grams", Purchase_Grams)
                cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Usd)
                cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_Before_Grams)
                cmd.Parameters.AddWithValue("@S_ID", Expense_Paid)
                cmd.Parameters.AddWithValue("@R_ID", Supplier_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Both supplier balances are replaced with the figures just logged, inside the
                ' same transaction as the statement line.
                sql = " Update Suppliers set 
                    Account_Balance = @Account_Balance
                    ,Account_Balance_Gold = @Account_Balance_Gold 
                    where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account_Balance", New_Balance_Usd)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", Balance_Before_Grams)
                cmd.Parameters.AddWithValue("@ID", Expense_Paid)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' Captured once, so the funds row and the fund statement line below get the same
                ' timestamp text.
                Entry_Date = Now


                ' Posts the gold side of the reversal to the safe: the 995 balance drops by
                ' Purchase_Grams and every other balance is carried over unchanged.
                If DG.Item("Add_Funds", DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then

                    'From Safe
                    sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
                             Safe_Gold_22K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995,Safe_Secondary
                                from funds order by id desc"
                    cmd = New SqlCommand(sql, con)
                    adp = New SqlDataAdapter(cmd)
                    Dim ds As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds)
                    ' Values are read back through DG_Temp by position, so the select list order
                    ' above must match the indices 0 to 10 below.
                    DG_Temp.DataSource = ds
                    Safe_Usd_Balance = DG_Temp.Item(0, 0).Value.ToString
                    Safe_Gold_Balance_18K = DG_Temp.Item(1, 0).Value.ToString
                    Safe_Gold_Balance_21K = DG_Temp.Item(2, 0).Value.ToString
                    Safe_Gold_Balance_14K = DG_Temp.Item(3, 0).Value.ToString
                    Safe_Gold_Balance_24K = DG_Temp.Item(4, 0).Value.ToString
                    Safe_Gold_Balance_22K = DG_Temp.Item(5, 0).Value.ToString
                    Cashier_Balance_USD = DG_Temp.Item(6, 0).Value.ToString
                    Safe_Cheques_Balance = DG_Temp.Item(7, 0).Value.ToString
                    Cashier_Balance_Cheques = DG_Temp.Item(8, 0).Value.ToString
                    Dim Safe_Gold_Balance_Before As String = DG_Temp.Item(9, 0).Value.ToString
                    ' New 995 balance. For example, 100 minus 12.5 gives 87.5. The value before
                    ' the change is kept for the fund statement.
                    Safe_Gold_Balance_995 = DG_Temp.Item(9, 0).Value.ToString - Purchase_Grams
                    Safe_Secondary = DG_Temp.Item(10, 0).Value.ToString
                    Safe_Gold_Balance_After_18K = Safe_Gold_Balance_18K 'same nzid ghir gaida
                    Safe_Gold_Balance_After_21K = Safe_Gold_Balance_21K 'same nzid ghir gaida
                    Safe_Gold_Balance_After_14K = Safe_Gold_Balance_14K 'same nzid ghir gaida
                    Safe_Gold_Balance_After_24K = Safe_Gold_Balance_24K 'same nzid ghir gaida
                    Safe_Gold_Balance_After_22K = Safe_Gold_Balance_22K 'same nzid ghir gaida

                    'Update Safe

                    sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
                                  Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                   @Safe_Gold_14K,@Safe_Gold_24K,
                   @Safe_Gold_22K,@Safe_Gold_995,
                   @Cashier_Usd,@Safe_Cheques,
                   @Cashier_Cheques,@Last_Modified,
                   @Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Balance)
                    cmd.Parameters.AddWithValue("@Safe_Secondary", Safe_Secondary)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_Balance_After_18K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_Balance_After_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_Balance_After_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_Balance_After_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_22K", Safe_Gold_Balance_After_22K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_Balance_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Balance_USD)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_Balance)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Balance_Cheques)
                    cmd.Parameters.AddWithValue("@Last_Modified", Entry_Date)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'To Fund Statement
                    sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,
                                     Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,
                          @Balance_Before,@Balance_After,'Safe',
                          'Del Supp Purchase',N'GOLD 995','Del Purchase From Supplier','1')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Name", DG.Item(12, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Credit", Purchase_Grams)
                    cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_995)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            End If
            ' The statement lines, balances and the flagged row become visible together only here.
            ' The exit at the Add_Funds check never reaches this line.
            transaction.Commit()
        Catch ex As Exception
            ' Rolls back every statement executed so far, sets the flag to block the refresh, and
            ' shows a generic message without the exception text.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' On success, reruns the search with the current filters, so the deleted row disappears
        ' and the balances shown are reloaded.
        If Transaction_Failed = "0" Then
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub


    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Each branch builds a select whose column order the delete handler depends on. The
        ' currency labels from the main form become column aliases.
        If Type = "Supplier" Then
            sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd as [" & Frm_Main.Main_Currency_Label & "], 
            Amount_LBP as [" & Frm_Main.Secondary_Currency_Label & "], Rate, Total,Gold_Amount, E.Remarks,S.Account_Balance,
            S.Account_Balance_Gold,S.ID as [Supplier ID], S.Name as [Supplier],Add_Funds from  Supplier_Purchases E, Suppliers S 
            where  S.id=E.S_ID and e.delete_flag='0'   "
            ' An entered E_ID takes priority, and the date range is then ignored.
            If T_E_ID.Text <> "" Then
                sql = sql & " and e.E_ID =@E_ID "
            Else
                ' The range covers whole days, from midnight on the From date to 11:59:59 PM on
                ' the To date, using the pickers' display text.
                sql = sql & " and value_date between  '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_To.Text & " 11:59:59 PM' "
            End If
            If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
                sql = sql & " and e.warehouse =@Warehouse "
            End If
        ElseIf Type = "Expense" Then
            sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd as [" & Frm_Main.Main_Currency_Label & "], Amount_LBP as [" & Frm_Main.Secondary_Currency_Label & "], Rate, Total, Expense_Type, E.Remarks,S.Account_Balance,S.ID as [Account ID], S.Name as [Supplier] from  Expenses E, Other_accounts S where  S.id=E.S_ID and e.delete_flag='0' "
            If T_E_ID.Text <> "" Then
                sql = sql & " and e.E_ID =@E_ID  "
            Else
                sql = sql & "  and value_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_To.Text & " 11:59:59 PM'  "
            End If
            If CB_Warehouse.Text <> "" And Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
                sql = sql & " and e.warehouse =@Warehouse "
            End If
        End If


        ' Both parameters are always added with the current texts, whether or not the query text
        ' references them.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        ' Opens and closes the shared connection around the fill. This relies on the connection
        ' being closed on entry, as the delete handler's Finally block leaves it.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
    End Sub

End Class
