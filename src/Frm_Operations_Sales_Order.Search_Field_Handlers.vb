' Handles selection changes and keystrokes on the sales order search fields. Picking a category
' looks up that category's ID among rows with delete flag '0', binds the result to DG_DROP and
' stores the first cell in CT_ID, using the form's shared connection, command and adapter fields.
' Most text handlers discard the apostrophe key (code 39), and Enter in the barcode box starts the
' same search as the search button.
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form


    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category = @Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            ' If no category matched, this indexing throws, the empty catch ignores it, and CT_ID
            ' keeps its earlier value.
            CT_ID = DG_DROP.Item(0, 0).Value.ToString

        Catch ex As Exception

        Finally
            ' Closes the connection again when an exception skipped the earlier Close.
            con.Close()
        End Try
    End Sub

    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Every key except backspace (code 8) is discarded, so typing cannot change the text.
        If (Asc(e.KeyChar) <> 8) Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress


        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        If Asc(e.KeyChar) = Keys.Enter Then
            ' Calls the search handler directly, with no sender or event arguments.
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Discarding every key leaves selection as the only way to change the value.
        e.Handled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    Private Sub T_Gold_Qty_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Char.IsNumber also accepts other Unicode numeric characters, not only 0 to 9.
        If (Char.IsNumber(e.KeyChar) Or (Asc(e.KeyChar) = 8)) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
