' Resets inventory validation for the warehouse chosen in the combo box, or for every warehouse if
' the box is empty. After the user confirms, one transaction copies Qty into Qty_Inv in Inventory
' and sets Delete_Flag on the rows of Inventory_Validation and Inventory_Validation_RFID. The
' connection object is created in Load, so Load must run before the reset handler can use it. The
' sql, cmd and transaction fields are reused by each of the three statements.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Inventory_Validation_Reset
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    ''' <summary>
    ''' Set only when this form opens the connection itself; the Catch block rolls back only when it
    ''' is not Nothing.
    ''' </summary>
    Private transaction As SqlTransaction = Nothing

    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Frm_Operations_Inventory_Validation_Reset_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection

        ' Takes the first appSettings entry as the connection string; the connection is opened
        ' only when a reset runs.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Warehouse.Items.Clear()
        Dim ds = Frm_Main.ds_User_Warehouses
        With CB_Warehouse
            .DataSource = ds
            .DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
            ' Preselects the main form's default warehouse by its text, and that text later
            ' decides whether the updates are filtered.
            .Text = Frm_Main.Default_Warehouse.ToString
        End With

    End Sub

    Private Sub B_Reset_Click(sender As Object, e As EventArgs) Handles B_Reset.Click

        If MessageBox.Show("Are you Sure you want to proceed with Reset?", " Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            Try

                ' Cleared on each click so that a rollback in Catch never acts on a transaction
                ' left from an earlier attempt.
                transaction = Nothing
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction
                End If


                'Update inventory
                sql = "Update Inventory set Qty_Inv = Qty"
                ' An empty warehouse box omits the WHERE clause, so the update covers every
                ' warehouse; the same test is repeated when adding the parameter so clause and
                ' parameter stay matched.
                If CB_Warehouse.Text <> "" Then
                    sql += " where Warehouse = @Warehouse "
                End If
                cmd = New SqlCommand(sql, con)
                ' Each command joins the same transaction, so all three updates either commit or
                ' roll back together.
                cmd.Transaction = transaction
                If CB_Warehouse.Text <> "" Then
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                End If
                cmd.ExecuteNonQuery()

                'Update Inventory_Validation
                sql = "Update Inventory_Validation set Delete_Flag = '1' "
                If CB_Warehouse.Text <> "" Then
                    sql += " where Warehouse = @Warehouse "
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                If CB_Warehouse.Text <> "" Then
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                End If
                cmd.ExecuteNonQuery()

                'Update Inventory_Validation_RFID
                sql = "Update Inventory_Validation_RFID set Delete_Flag = '1' "
                If CB_Warehouse.Text <> "" Then
                    sql += " where Warehouse = @Warehouse "
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                If CB_Warehouse.Text <> "" Then
                    cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                End If
                cmd.ExecuteNonQuery()

                ' Reached only after all three statements succeed, because any exception before
                ' this jumps to Catch.
                transaction.Commit()

            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

                LocalizedMsgBox("Operation Failed.")
                ' Returns before the success message; Finally still runs but finds the connection
                ' already closed.
                Exit Sub
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            LocalizedMsgBox("Inventory Validation Reset Successfully done.", MsgBoxStyle.Information, "")
            Me.Close()
        End If

    End Sub
End Class
