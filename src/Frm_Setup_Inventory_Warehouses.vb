' Manages the warehouse list in Setup_Warehouses. A grid shows either active rows (delete_Flag
' '0') or soft-deleted ones ('1'), and clicking a row copies its name, rate, label and three
' balances into the text boxes for update, delete or restore. Every handler builds its command in
' the shared sql and cmd fields, then opens and closes the single connection con around each
' statement, so one statement must close before the next opens. On update, the balances captured
' at row click are compared with the edited ones, and each changed balance adds an adjustment line
' to Warehouse_Fund_Statement. Renaming a warehouse then rewrites its name in many other tables
' before the grid reloads.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Inventory_Warehouses
    ''' <summary>
    ''' Shared by all handlers: each one overwrites sql, cmd and adp before use, so none of them
    ''' carries meaning from one call to the next.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' These hold the selected row's balances as they were when the row was clicked. B_Update_Click
    ''' compares the edited text boxes against them to decide which adjustment lines to write.
    ''' </summary>
    Dim Balance_MAIN As String
    Dim BALANCE_SECONDARY As String
    Dim BALANCE_CHEQUES As String

    Private Sub Frm_Setup_Inventory_Warehouses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Uses the first appSettings entry, by position, as the connection string, so reordering
        ' the config entries changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
        ' Only the Admin profile keeps Add, Update and Delete enabled.
        If (Frm_Main.User_Profile <> "Admin") Then
            Me.B_Add.Enabled = False
            Me.B_Update.Enabled = False
            Me.B_Delete.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the active warehouses into DG and resets the entry boxes. Account_USD is aliased to
    ''' Account_Main, the column name the row-click handler reads, so the alias and that handler
    ''' must stay in step.
    ''' </summary>
    Sub load_grid()
        sql = " select ID,Warehouse,Account_USD as [Account_Main],Account_Cheques,Account_Secondary,Default_Rate,Currency_Label 
            FROM Setup_warehouses where delete_Flag='0' 
            order by Warehouse ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Warehouse.Clear()
        T_Default_Rate.Clear()
        T_Currency_Label.Clear()
        T_Warehouse.Focus()
        ' Restore only applies to the deleted list shown by Button1_Click_1, so it is hidden
        ' whenever the active list is loaded.
        B_Restore.Visible = False
    End Sub
    ''' <summary>
    ''' Adds a warehouse after checking that a name is given and that no active row already uses it.
    ''' A deleted row with the same name does not block the insert.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If (T_Warehouse.Text = "") Then
            LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = " select count(ID)FROM Setup_warehouses where Warehouse=@Warehouse and Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", T_Warehouse.Text.ToString)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The count is read back through the DG1 grid. Cell (0,0) holds the single count value,
        ' which is compared as text against "0".
        DG1.DataSource = dt
        Dim counter As String = DG1.Item(0, 0).Value.ToString
        If (counter <> "0") Then
            LocalizedMsgBox("Warehouse Already Exists!", MsgBoxStyle.Information, "")
            Exit Sub
        Else
            ' An empty rate box stores 1 as the default rate.
            Dim Default_Rate As String = "1"
            If (T_Default_Rate.Text <> "") Then
                Default_Rate = T_Default_Rate.Text
            End If
            ' A new warehouse starts with all three balances at '0' and its delete flag at '0', so
            ' it appears in the active list.
            sql = "insert into Setup_Warehouses (Warehouse,Account_USD,Account_Cheques,
Delete_Flag,Account_Secondary,Default_Rate,Currency_Label) values (@Warehouse,'0','0','0','0',@Default_Rate,@Currency_Label)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", T_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Default_Rate", Default_Rate)
            cmd.Parameters.AddWithValue("@Currency_Label", T_Currency_Label.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()
        End If
    End Sub
    ''' <summary>
    ''' After a Yes answer, validates the form, rejects a name held by another active row and saves
    ''' the row. It then logs each balance whose text differs from the value captured at row click.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' This is set before validation. An early Exit Sub leaves the method entirely, but an
        ' exception caught below still leaves it True, so the rename step after the Try then runs
        ' as well.
        Dim confirmed As Boolean = False
        Try
            Dim warning As Object = "Are you sure you want to Update the Warehouse Entry ?"
            Dim buttons As Object = MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2
            Dim header As Object = "Confirm Update !"
            Dim result As Object = LocalizedMsgBox(warning, buttons, header)
            If result = MsgBoxResult.Yes Then
                confirmed = True
                If (T_Warehouse.Text = "") Then
                    LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                If (T_BALANCE_CHEQUES.Text = "") Then
                    LocalizedMsgBox("Cheques Balance is Mandatory!")
                    Exit Sub
                End If
                If (T_Balance_Main.Text = "") Then
                    LocalizedMsgBox("Main Balance Amount is Mandatory!")
                    Exit Sub
                End If
                If (T_Balance_Secondary.Text = "") Then
                    LocalizedMsgBox("Secondary Balance Amount is Mandatory!")
                    Exit Sub
                End If
                Dim Default_Rate As String = "1"
                If (T_Default_Rate.Text <> "") Then
                    Default_Rate = T_Default_Rate.Text
                End If
                ' The ID<>@ID term leaves out the row matched by the selected grid row's value in
                ' column 1, so only other active rows count as duplicates.
                sql = " select count(ID) FROM Setup_warehouses where Warehouse=@Warehouse and Delete_Flag='0' and ID<>@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", T_Warehouse.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                ' ExecuteScalar returns the single count, and CInt turns it into a number for the
                ' > 0 test.
                Dim duplicates As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If (duplicates > 0) Then
                    LocalizedMsgBox("Warehouse Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                sql = "Update Setup_Warehouses Set Warehouse=@Warehouse,
                Account_Cheques=@Account_Cheques,
                Account_USD=@Account_USD,
                Account_Secondary=@Account_Secondary
                ,Default_Rate=@Default_Rate,
                Currency_Label=@Currency_Label
                Where Id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", T_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Account_Cheques", T_BALANCE_CHEQUES.Text)
                cmd.Parameters.AddWithValue("@Account_USD", T_Balance_Main.Text)
                cmd.Parameters.AddWithValue("@Account_Secondary", T_Balance_Secondary.Text)
                cmd.Parameters.AddWithValue("@Default_Rate", Default_Rate)
                cmd.Parameters.AddWithValue("@Currency_Label", T_Currency_Label.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Compared as text, so "100" against "100.00" counts as a change even though the
                ' amount is equal. Example: a snapshot of 100 and a new value of 150 give Debit
                ' 50, balance_before 100 and balance_after 150. A new value of 80 gives Debit -20,
                ' with Credit staying '0'.
                If (T_Balance_Main.Text <> Balance_MAIN) Then
                    ' CDbl throws on non-numeric text. The Catch below then shows the message, but
                    ' the row update above has already been saved by that point.
                    Dim Debit_Credit As String = CDbl(T_Balance_Main.Text) - CDbl(Balance_MAIN)
                    sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY',@Entry_date,
   @Debit,'0',@Balance_Before,
   @Balance_After,'Cashier','Manual Adjustment',N'MONEY',
   N'Adjustment','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    ' The entry date is stored as the text form of local time, formatted by the
                    ' current culture.
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit", Debit_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_MAIN)
                    cmd.Parameters.AddWithValue("@Balance_After", T_Balance_Main.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' Writes the same kind of adjustment entry as the main balance, for the secondary
                ' balance under the MONEY SECONDARY account.
                If (T_Balance_Secondary.Text <> BALANCE_SECONDARY) Then
                    Dim Debit_Credit As String = CDbl(T_Balance_Secondary.Text) - CDbl(BALANCE_SECONDARY)
                    sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'MONEY SECONDARY',@Entry_date,
   @Debit,'0',@Balance_Before,
   @Balance_After,'Cashier','Manual Adjustment',N'MONEY SECONDARY',
   N'Adjustment','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit", Debit_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", BALANCE_SECONDARY)
                    cmd.Parameters.AddWithValue("@Balance_After", T_Balance_Secondary.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' Writes the same kind of entry again for the cheques balance under the CHEQUES
                ' account.
                If (T_BALANCE_CHEQUES.Text <> BALANCE_CHEQUES) Then
                    Dim Debit_Credit As String = CDbl(T_BALANCE_CHEQUES.Text) - CDbl(BALANCE_CHEQUES)
                    sql = " Insert Into Warehouse_Fund_Statement ( Remarks,Employee,WH_ID,Name,Entry_date,
Debit,Credit,balance_before,balance_after,
Source,Action,Account,Notes,Priority) values (@Remarks,@Employee,@WH_ID,
   'CHEQUES',@Entry_date,
   @Debit,'0',@Balance_Before,
   @Balance_After,'Cashier','Manual Adjustment',N'CHEQUES',
   N'Adjustment','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@WH_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit", Debit_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", BALANCE_CHEQUES)
                    cmd.Parameters.AddWithValue("@Balance_After", T_BALANCE_CHEQUES.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            End If
        Catch ex As Exception
            ' Closing here keeps the shared connection closed, so the next handler's Open does not
            ' fail on an already-open connection.
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' This must run before load_grid, because the old name is read from the selected grid row,
        ' which keeps its pre-update values until the grid reloads. Example: if the row shows Main
        ' and the box says Central, every listed table is changed from Main to Central.
        If confirmed AndAlso T_Warehouse.Text <> DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString Then UpdateAllWarehouseRecords()

        load_grid()
        ' Update and Delete stay hidden until another row is clicked, since both act on the
        ' selected row.
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' The table name is joined into the SQL text because identifiers cannot be parameters. This
    ''' method is only called with names from the fixed list in UpdateAllWarehouseRecords.
    ''' </summary>
    Private Sub UpdateWarehouse(ByVal tableName As String)
        sql = "UPDATE " & tableName & " SET Warehouse = @NewWarehouse WHERE Warehouse = @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' Replaces the old warehouse name with the new one in each listed table's Warehouse column. It
    ''' then does the same for the transfer logs' source, target and destination columns and for
    ''' License.Default_Warehouse. Each statement is a separate command with no transaction spanning
    ''' them.
    ''' </summary>
    Private Sub UpdateAllWarehouseRecords()
        ' A table that stores the warehouse name in a column named Warehouse only needs its name
        ' added to this array to be included.
        Dim table As String() = {"Order_Main", "Order_Return", "Order_Details", "Inventory_Audit_Log", "Bank_History", "Client_Payment_Details", "Client_PV_Details", "Client_Statement", "Clients", "Consignment_Main", "Attendance_Log", "Dismantling_Account_Barcodes", "Expense_Payment_Details", "Expenses", "Gems_Audit_Log", "Gold_Account_Barcodes", "Gold_Purchase_Details", "Inventory", "Inventory_Validation", "Manufacturing", "Inventory_Validation_Gems", "Product", "Purchase_Order", "Quotation_Main", "Stones_Inventory", "Supplier_Payment_Details", "Supplier_Purchase_Details", "Supplier_Purchases", "Users", "Order_Return_Details", "Wholesale_Details", "Wholesale_Main"}
        For Each item As String In table
            UpdateWarehouse(item)
        Next

        ' The transfer logs keep the name in differently named columns, so each column is updated
        ' by its own statement.
        sql = "Update Transfer_Branch_Log set Source=@NewWarehouse
            where Source= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Update Transfer_Branch_Log set Target=@NewWarehouse
            where Target= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Update Transfer_Branch_Log_Gems set Source=@NewWarehouse
            where Source= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Update Transfer_Branch_Log_Gems set Target=@NewWarehouse
            where Target= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Update Transfer_Log set Source=@NewWarehouse
            where Source= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "Update Transfer_Log set Destination=@NewWarehouse
            where Destination= @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' License also stores its default warehouse by name, so it is renamed the same way.
        sql = "Update License set Default_Warehouse = @NewWarehouse
            where Default_Warehouse = @OldWarehouse"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@NewWarehouse", T_Warehouse.Text)
        cmd.Parameters.AddWithValue("@OldWarehouse", DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub
    ''' <summary>
    ''' Soft-deletes the selected warehouse by setting delete_flag to '1' with the time and the
    ''' upper-cased user. The row stays in the table, where Button1_Click_1 can list it and
    ''' B_Restore can restore it.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim warning As Object = "Are you sure you want to Delete the Warehouse Entry ?"
            Dim buttons As Object = MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2
            Dim header As Object = "Confirm Delete !"
            Dim result As Object = LocalizedMsgBox(warning, buttons, header)
            If result = MsgBoxResult.Yes Then
                sql = " Update Setup_Warehouses Set delete_flag='1',delete_date=@Delete_Date,delete_user =@Delete_User  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' The reload runs whether the user answered Yes or No, and also after an error.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lists the soft-deleted warehouses with the same columns as load_grid, so the row-click
    ''' handler works on either list, and shows the Restore button.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        sql = " select ID,Warehouse,Account_USD as [Account_Main],Account_Cheques,Account_Secondary ,Default_Rate,Currency_Label
            FROM Setup_warehouses where delete_Flag='1' 
            order by Warehouse ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Warehouse.Clear()
        T_Default_Rate.Clear()
        T_Currency_Label.Clear()
        T_Warehouse.Focus()
        B_Restore.Visible = True
    End Sub
    ''' <summary>
    ''' Sets delete_flag back to '0'. delete_date and delete_user are overwritten with the restore
    ''' time and user rather than cleared.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Restore.Click
        Try
            Dim warning As Object = "Are you sure you want to Restore the deleted Warehouse Entry ?"
            Dim buttons As Object = MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2
            Dim header As Object = "Confirm Delete !"
            Dim result As Object = LocalizedMsgBox(warning, buttons, header)
            If result = MsgBoxResult.Yes Then
                sql = " Update Setup_Warehouses Set delete_flag='0',delete_date=@Delete_Date,delete_user =@Delete_User  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' Errors are swallowed here with no message. The connection is still closed, so later
            ' commands can open it.
            con.Close()
        End Try
        ' Reloading switches the grid back to the active list, which also hides Restore.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Returns from the deleted list to the active list.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        load_grid()
    End Sub

    ''' <summary>
    ''' Blocks typing of the single-quote character (code 39) into the warehouse name box.
    ''' </summary>
    Private Sub T_Prefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Warehouse.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit boxes and records the three balances as the baseline
    ''' for B_Update_Click.
    ''' </summary>
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the grid's last row leaves the boxes and buttons unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Warehouse.Text = DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString
        T_Balance_Main.Text = DG.Item("Account_Main", DG.SelectedRows(0).Index).Value.ToString
        ' Each balance field is set together with its text box, so the two start equal and only a
        ' user edit makes them differ.
        Me.Balance_MAIN = DG.Item("Account_Main", DG.SelectedRows(0).Index).Value.ToString
        T_Currency_Label.Text = DG.Item("Currency_Label", DG.SelectedRows(0).Index).Value.ToString
        T_Default_Rate.Text = DG.Item("Default_Rate", DG.SelectedRows(0).Index).Value.ToString
        T_Balance_Secondary.Text = DG.Item("Account_Secondary", DG.SelectedRows(0).Index).Value.ToString
        Me.BALANCE_SECONDARY = DG.Item("Account_Secondary", DG.SelectedRows(0).Index).Value.ToString
        T_BALANCE_CHEQUES.Text = DG.Item("Account_Cheques", DG.SelectedRows(0).Index).Value.ToString
        Me.BALANCE_CHEQUES = DG.Item("Account_Cheques", DG.SelectedRows(0).Index).Value.ToString
    End Sub

End Class
