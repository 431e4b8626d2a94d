' This code prepares the form on load and revokes a returned invoice line when the user confirms a
' click on a row's delete cell. The load handler sets language and layout, creates a closed
' connection, binds the warehouse picker, and locks the grid in report mode. The cell-click
' handler selects the clicked row, asks for confirmation, and picks a revoke routine from the
' first checked radio button, then reruns the search. Revoke_Invoice_Return reads the selected
' grid row and, in one SQL transaction, does six things: it reduces stock, soft-deletes the return
' line, logs an audit entry, restores the order line's returned quantity, posts a client statement
' entry and updates the client balance. Form-level fields con, transaction, cmd, adp, sql,
' Transaction_Failed and Balance_Before/After carry state between these steps.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Adjustment_RV_PV
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_Operations_Adjustment_RV_PV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' A new connection replaces any earlier one and stays closed here; the revoke routine
        ' opens it. The connection string comes from the "Connectionstring" app setting.
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Get("Connectionstring")

        ' The picker is locked only when the flag is exactly "OFF"; any other value enables it.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Text is set after binding, so the default warehouse is preselected by matching its
        ' display text in the "Warehouse" column.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' In "Report" mode the grid is disabled and column 0 is hidden, so the delete click below
        ' cannot fire.
        If Me.Receiver = "Report" Then
            Me.Text = "Transaction Details"
            Me.DG.Columns(0).Visible = False
            Me.DG.Enabled = False

        End If
    End Sub

    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub RB_C_RV_CheckedChanged(sender As Object, e As EventArgs) Handles RB_C_RV.CheckedChanged

    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Header clicks arrive with RowIndex -1, and only column 0 acts as the delete cell.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> 0 Then
            Exit Sub
        End If
        ' The revoke routine reads SelectedRows(0), so the clicked row must become the only
        ' selection first.
        DG.ClearSelection()
        DG.Rows(e.RowIndex).Selected = True

        ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
        Dim Confirm = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the selected transaction ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !")
        If Confirm = vbYes Then

            ' The options are tested in order and the first checked one wins. Each branch then
            ' calls B_Search_Click with Nothing arguments so the grid reloads after the change.
            If RB_C_PV.Checked = True Then
                Revoke_C_PV()
                B_Search_Click(Nothing, Nothing)

            ElseIf RB_C_RV.Checked = True Then
                Revoke_C_RV()
                B_Search_Click(Nothing, Nothing)

            ElseIf RB_S_PV.Checked = True Then
                Revoke_S_PV()
                B_Search_Click(Nothing, Nothing)

            ElseIf RB_Ex_PV.Checked = True Then
                Revoke_EX_PV()
                B_Search_Click(Nothing, Nothing)

            ElseIf RB_Gold_Purchase.Checked = True Then
                Revoke_Gold_Purchase()
                B_Search_Click(Nothing, Nothing)

            ElseIf RB_Invoice_Returns.Checked = True Then
                Revoke_Invoice_Return()
                B_Search_Click(Nothing, Nothing)
            End If


        End If


    End Sub

    Public Sub Revoke_Invoice_Return()
        ' Cells are read by position: 1 is the return line ID, 8 the amount, 12 and 13 are
        ' subtracted from gold weight, 14 is the Order_Details id, 15 the client id, 16 the client
        ' name, 5 the qty, 9 the module type and 10 piece or bulk. Barcode and Warehouse are read
        ' by name. Moving grid columns changes what each step receives.
        Dim PK As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        Dim Amount, Debit As String
        Amount = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
        Dim [Type] As String = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString()
        Dim Weight As String = DG.Item(13, DG.SelectedRows(0).Index).Value.ToString()
        Debit = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString()

        Dim Book_PK As String
        Dim Warehouse As String
        Dim C_ID As String = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString()
        Dim Client As String = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString()
        Dim qty, Module_type, Piece_Bulk, Group_Code As String
        qty = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
        Group_Code = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString()
        Module_type = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()
        Piece_Bulk = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString()
        Book_PK = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString()
        Warehouse = DG.Item("Warehouse", DG.SelectedRows(0).Index).Value.ToString()
        Try
            ' A transaction is begun only when the connection is opened here. If con were already
            ' open, the previous transaction object would be reused.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If

            ' Reset for each call so the closing success message reflects only this attempt.
            Transaction_Failed = "0"
            ' And binds tighter than Or, so the test reads (Purchase Order and Piece) or
            ' Production or Diamond PO or Gold PO. Types matching no branch change no inventory,
            ' but every later step still runs.
            If Module_type = "Purchase Order" And Piece_Bulk = "Piece" Or Module_type = "Production" Or Module_type = "Diamond PO" Or Module_type = "Gold PO" Then
                sql = "Select qty from Inventory where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt1 = New DataTable
                cmd.Transaction = transaction
                ' ExecuteNonQuery runs the select once before Fill runs it again. The rows land in
                ' DG_TEMP, a grid used as scratch space.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                DG_TEMP.DataSource = dt1
                Dim Temp_qty As String
                ' For example, stock 10 less a returned qty of 3 writes 7. If no inventory row
                ' matches, reading cell (0,0) throws and the whole transaction rolls back.
                Temp_qty = DG_TEMP.Item(0, 0).Value.ToString
                Temp_qty = CInt(Temp_qty) - CInt(qty)

                sql = " Update Inventory set Qty = @Qty where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", Temp_qty)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf Module_type = "Purchase Order" And Piece_Bulk = "Bulk" Then

                sql = "Select qty,G_Weight_Gold from Inventory where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt1 = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                DG_TEMP.DataSource = dt1

                Dim Temp_qty As String
                Dim Temp_Weight As String
                Temp_qty = DG_TEMP.Item(0, 0).Value.ToString
                Temp_qty = CInt(Temp_qty) - CInt(qty)
                Temp_Weight = DG_TEMP.Item(1, 0).Value.ToString
                ' Weight drops by both the column-12 and column-13 values. For example, 50.5 - 2 -
                ' 1.5 writes 47.
                Temp_Weight = CDbl(Temp_Weight) - CDbl([Type]) - CDbl(Weight)
                sql = " Update Inventory set Qty = @Qty,G_Weight_Gold = @G_Weight_Gold where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", Temp_qty)
                cmd.Parameters.AddWithValue("@G_Weight_Gold", Temp_Weight)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf Module_type = "Stones" Then

                sql = "Select carat,stone_size,Stones_qty from Stones_Inventory where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt1 = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                DG_TEMP.DataSource = dt1
                Dim Temp_WT As String = DG_TEMP.Item(1, 0).Value.ToString
                Dim Temp_Carat As String
                ' New Carat is carat - qty × stone_size, and new Stones_Qty is Stones_qty - qty.
                ' For example, carat 12, size 0.5, stones 20 and qty 4 give Carat 10 and
                ' Stones_Qty 16.
                Temp_Carat = qty * CDbl(DG_TEMP.Item(1, 0).Value.ToString)
                Dim New_Qty As String = CDbl(DG_TEMP.Item(0, 0).Value.ToString) - CDbl(Temp_Carat)
                Dim New_Weight As String = CDbl(DG_TEMP.Item(2, 0).Value.ToString) - CDbl(qty)

                sql = "Update Stones_Inventory set Carat = @Carat,Stones_Qty =@Stones_Qty  where barcode=@Barcode and warehouse=@Warehouse"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Carat", New_Qty)
                cmd.Parameters.AddWithValue("@Stones_Qty", New_Weight)
                cmd.Parameters.AddWithValue("@Barcode", Book_PK)
                cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            End If


            ' The revoke is a soft delete: the return line is flagged '1' with the current time as
            ' text and the user name upper-cased.
            sql = " Update Order_Return_Details set delete_Flag='1',Delete_Date=@Delete_Date, Delete_User =@Delete_User where ID =@ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@ID", PK)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The audit quantity is made negative by prefixing "-" to the text. Barcode and
            ' description come from grid columns 2 and 3, not from the Barcode column used for
            ' stock.
            sql = "Insert into inventory_Audit_log (Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Client) values (  @Warehouse,@Employee,@Barcode,@Description,@Qty,@Entry_Date,'Revoke Return Order',@Client )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", Warehouse)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Barcode", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString())
            cmd.Parameters.AddWithValue("@Description", DG.Item(3, DG.SelectedRows(0).Index).Value.ToString())
            cmd.Parameters.AddWithValue("@Qty", "-" & qty)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Client", Client)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' The original order line's Qty_r is raised by the revoked qty. That line is found
            ' through the column-14 value.
            sql = " Update Order_Details set Qty_r = Qty_r +@Qty where  id =@ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", qty)
            cmd.Parameters.AddWithValue("@ID", Debit)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            '-------------Insert Statement-----------------------
            sql = "Select account_balance from clients where id=@ID"
            ' The balance is read through DG_Drop as scratch space, and the amount is added to it.
            ' For example, 1000 + 250 gives 1250, which is posted below as a Debit with Credit '0'
            ' and R_ID set to the return line ID.
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            DG_Drop.DataSource = dt2
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            Balance_After = CDbl(Balance_Before) + CDbl(Amount)

            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Cancel Return',@C_ID,@R_ID,'3')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Debit", Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", PK)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' The stored balance is set to the same Balance_After, so the clients row agrees with
            ' the new statement entry.
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance = @Balance_After  where id= @ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' Reached only if every prior step succeeded; any exception skips the commit, and the
            ' catch block rolls back.
            transaction.Commit()

        Catch ex As Exception
            ' A SqlTransaction's Connection becomes Nothing once it is committed or rolled back,
            ' so this check skips rolling back a finished transaction.
            If transaction IsNot Nothing AndAlso transaction.Connection IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            ' Marks the attempt as failed so the success message below is suppressed.
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' Runs on both paths. After a failure the connection is already closed, so this check
            ' does nothing; the next call reopens it and begins a new transaction.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' Shown only when no exception occurred during the transaction.
        If Transaction_Failed = "0" Then

            Cls_Other_Functions.LocalizedMsgBox("Adjusted Successfully", MsgBoxStyle.Information, "")


        End If

    End Sub

End Class
