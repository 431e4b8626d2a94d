' When a supplier is picked, its ID is looked up by name among rows whose delete_flag is '0' and
' stored in S_ID, using the sql, cmd, adp and con objects. If the lookup fails, both the supplier
' text and S_ID are cleared. The description and reference-number boxes reject the apostrophe key.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Inventory_Report_Sales_Team
    Inherits System.Windows.Forms.Form

    Private Sub Label23_Click(sender As Object, e As EventArgs) Handles Label23.Click


    End Sub

    'Description
    Private Sub T_Description_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Description.KeyPress
        ' Character code 39 is the apostrophe; marking the key handled keeps it out of the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    'REF NUM
    Private Sub T_S_REF_NUMBER_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    'Select Supplier
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try

            sql = " Select ID FROM Suppliers where Name = @Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Me.CB_Supplier.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' The ID is read from the first cell of the first row, so a name with no match throws
            ' here and the Catch clears the selection.
            S_ID = DG_TEMP.Item(0, 0).Value.ToString

        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            ' Only database errors are shown to the user; other failures, such as a missing row,
            ' are silent.
            If TypeOf ex Is SqlException Then MessageBox.Show(ex.Message)
            Me.CB_Supplier.Text = ""
            S_ID = ""
            Exit Sub
        End Try

    End Sub
End Class
