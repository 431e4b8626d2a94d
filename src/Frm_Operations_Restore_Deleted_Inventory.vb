' Lists soft-deleted rows from the jewelry and gems inventory tables and lets the user restore one
' by clicking the first grid column. Load binds the warehouse combo to the user's warehouses held
' on Frm_Main. The search button builds a UNION ALL query with optional warehouse, barcode and
' delete-date filters. The grid click handler refuses a restore when an active row with the same
' barcode exists in that warehouse; otherwise it clears the delete flag, writes an audit row, then
' reruns the search. The search and restore handlers share one connection, command and adapter
' held in fields, and open and close the connection around each statement.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Restore_Deleted_Inventory
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Private Sub Frm_Operations_Restore_Deleted_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string is read by position, so it must be the first appSettings entry in
        ' the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' Binding the DataSource moves the selection to the first warehouse, so the default
        ' warehouse is applied again after binding.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' When hidden, the combo still holds the default warehouse, so searches stay filtered to
        ' that warehouse.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        CB_Warehouse.Enabled = True


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        ' Filters appended after this SELECT bind to it alone, which is why the same conditions
        ' are appended again after the UNION.
        sql = " Select ID,'Jewelry Inventory' as [Inventory],Barcode, Description,Qty,Entry_Date,Delete_Date,Modified_By,Warehouse
        From Inventory I Where delete_flag='1' 
                  "
        If CB_Warehouse.Text <> "" Then

            sql += " And warehouse=@Warehouse "
        End If
        If T_S_REF_NUMBER.Text <> "" Then

            sql += "  And Barcode = @Barcode "
        End If

        If CB_ALL_DATES.Checked = False Then

            ' BETWEEN is inclusive; with the times added below, the range runs from midnight of
            ' the From day to the last second of the To day.
            sql += "  and Delete_Date between @From and @To "
        End If

        ' UNION takes its column names from the first SELECT, so Stones_Qty appears under the name
        ' Qty, which the audit insert relies on.
        sql += " Union All Select ID,'Gems Inventory',Barcode, Description,Stones_Qty,Entry_Date,Delete_Date,Modified_By,Warehouse
        From Stones_Inventory I Where delete_flag='1' 
                  "
        If CB_Warehouse.Text <> "" Then

            sql += " And warehouse=@Warehouse "
        End If
        If T_S_REF_NUMBER.Text <> "" Then

            sql += "  And Barcode = @Barcode "
        End If

        If CB_ALL_DATES.Checked = False Then

            sql += "  and Delete_Date between @From and @To "
        End If


        cmd = New SqlCommand(sql, con)
        ' All four parameters are always supplied; the query uses only those whose conditions were
        ' appended.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        adp = New SqlDataAdapter(cmd)
        Dim dt_Deleted_Inventory As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Deleted_Inventory)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt_Deleted_Inventory
        ' The restore handler treats index 1 as ID, 2 as the table label, 3 as Barcode and 9 as
        ' Warehouse, so the grid carries one column ahead of the query's nine; index 1, the ID, is
        ' hidden.
        DG.Columns(1).Visible = False

        ' Clears the grid's automatic selection of the first row so no item appears chosen before
        ' a click.
        If DG.Rows.Count > 0 Then
            DG.Rows(0).Selected = False
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' Ignores header clicks (row -1), the new-row placeholder and every column but 0.
        If e.RowIndex < 0 OrElse DG.Rows(e.RowIndex).IsNewRow OrElse e.ColumnIndex <> 0 Then Exit Sub
        DG.ClearSelection()
        ' Later lookups read DG.SelectedRows(0), so the clicked row must be the only selected one.
        DG.Rows(e.RowIndex).Selected = True

        Try

            Dim result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Restore the Selected Inventory Item ?", 276, "Confirm Update !")
            If result = vbYes Then

                If DG(2, DG.SelectedRows(0).Index).Value.ToString = "Jewelry Inventory" Then
                    sql = "Select count(id) from inventory where barcode=@Barcode 
                        and warehouse=@Warehouse and delete_Flag='0' "
                Else
                    sql = "Select count(id) from Stones_Inventory where barcode=@Barcode 
                        and warehouse=@Warehouse and delete_Flag='0' "
                End If


                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", DG(3, DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Warehouse", DG(9, DG.SelectedRows(0).Index).Value.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim isitem As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(isitem)
                con.Close()
                ' Example: barcode X was deleted in warehouse A and a new active X now exists
                ' there; the count is 1, so the restore stops; Finally still closes the
                ' connection.
                If isitem.Rows(0).ItemArray(0) > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Item already exist in stock; Restore couldn't be done")
                    Exit Sub
                End If

                If DG(2, DG.SelectedRows(0).Index).Value.ToString = "Jewelry Inventory" Then
                    ' The row is matched by ID; Delete_Date is left as it was.
                    sql = "Update inventory set Delete_Flag='0',Modified_By=@Modified_By  
                            where Id= @Id "
                Else
                    sql = "Update Stones_Inventory set Delete_Flag='0',Modified_By=@Modified_By  
                            where Id= @Id "
                End If

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Id", DG(1, DG.SelectedRows(0).Index).Value.ToString)


                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Remarks and Source both get the fixed restore text, the metal weights are zero,
                ' and Stock_Qty repeats Qty.
                sql = "Insert into inventory_Audit_log (warehouse,Employee,Remarks,Barcode, Description,
                    Qty, Entry_Date, Source,Weight_Gold,
                            Weight_Silver,Weight_Platinum,Stock_Qty) values (  @Warehouse,@Employee,'Restore Deleted Item',@Barcode,@Description,@Qty,@Entry_Date,'Restore Deleted Item' ,'0','0','0',@Qty)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", DG("Warehouse", DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@Barcode", DG("Barcode", DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Description", DG("Description", DG.SelectedRows(0).Index).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty", DG("Qty", DG.SelectedRows(0).Index).Value.ToString)
                ' The entry time is the local current time, converted to text in the machine's
                ' culture format.
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))

                con.Open()

                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Item Restored Succcessfully")

                ' Reruns the search with the current filters, so the restored row drops out of the
                ' list.
                Button2_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try
    End Sub
End Class
