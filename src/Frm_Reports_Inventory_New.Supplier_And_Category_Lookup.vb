' Each edit to the supplier or category box looks its text up by exact name among rows whose
' delete_flag is '0' and stores the matching ID in S_ID or CT_ID for the rest of the form. Both
' handlers share the form's sql, cmd, adp and con fields, opening and closing con around each
' query, and pass the result through the DG_TEMP grid.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    Private Sub CB_Supplier_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The ID is read back from the grid's first cell, so DG_TEMP must show dt's first
            ' column.
            DG_TEMP.DataSource = dt
            ' When no row matches, the choice is left empty and the typed text is kept.
            ' With duplicate names, the first row wins.
            If dt.Rows.Count > 0 Then
                S_ID = DG_TEMP.Item(0, 0).Value.ToString
            Else
                S_ID = ""
            End If
        Catch ex As Exception
            ' Closing here keeps the shared connection from staying open after a failure; clearing
            ' the text fires this handler again with an empty name.
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try

    End Sub

    Private Sub CB_S_Category_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_S_Category.TextChanged
        Try
            ' Names match exactly, so a partly typed category yields no ID.
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            If dt.Rows.Count > 0 Then
                CT_ID = DG_TEMP.Item(0, 0).Value.ToString
            Else
                CT_ID = ""
            End If
        Catch ex As Exception
            con.Close()
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub
    Private Sub CB_Price_Range_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Price_Range.TextChanged

    End Sub


End Class
