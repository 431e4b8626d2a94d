' Maintains the Setup_Diamond_Color table of diamond colour names through a grid, a text box and
' add, update and delete buttons. The form's Load handler builds the one shared connection, so
' every handler depends on Load having run first. Each command opens that connection and closes it
' again, and the Catch blocks close it if it was left open. Every successful change ends with
' load_grid, which refreshes the list and resets the text box.
Imports System.Data.SqlClient
Public Class Frm_Setup_Diamond_Color
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Color.Text = "" Then
                LocalizedMsgBox("Color can not be Empty", vbInformation, "")
                Exit Sub
            End If
        
            ' Counts the rows that already hold the typed name, so any count other than zero
            ' rejects it as a duplicate.
            sql = " select count(ID)FROM Setup_Diamond_Color where Diamond_Color=@Color "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Color", T_Color.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' The count is read back through the DG1 grid's first cell as text, so the test below
            ' compares against the string "0".
            DG1.DataSource = dt
            Dim v = (DG1(0, 0).Value.ToString())

            If v <> "0" Then
                LocalizedMsgBox("Color Already Exists!", vbInformation, "")
                Exit Sub
            Else
                ' This runs only after an empty count, so the same name is not inserted twice from
                ' this form.
                sql = "insert into Setup_Diamond_Color (Diamond_Color) values (@Color)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Color", T_Color.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
                load_grid()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

    End Sub

    Private Sub Setup_Diamond_Color_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlClient.SqlConnection
        ' Takes the first entry of appSettings as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim m = LocalizedMsgBox("Are you sure you want to Update the Color Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
            If m = vbYes Then
                If T_Color.Text = "" Then
                    LocalizedMsgBox("Color can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                ' Excluding the old name lets an unchanged name pass. For example, if old is "D"
                ' and new is "D", the count is 0 and the update goes ahead. If new is "E" and an
                ' "E" row exists, the count is 1 and the update is refused.
                sql = " select count(ID) FROM Setup_Diamond_Color where Diamond_Color=@NewColor and Diamond_Color<>@OldColor "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewColor", T_Color.Text)
                ' The old name comes from column index 1 of the first selected row, which the
                ' cell-click handler also copied into T_Color.
                cmd.Parameters.AddWithValue("@OldColor", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim n = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    LocalizedMsgBox("Color Already Exists!", vbInformation, "")
                    Exit Sub
                End If

                ' Rows are matched by name and not by ID, so every row holding the old name is
                ' renamed.
                sql = "Update Setup_Diamond_Color set Diamond_Color=@NewColor where Diamond_Color= @OldColor"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewColor", T_Color.Text)
                cmd.Parameters.AddWithValue("@OldColor", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

        ' Unless the new name is rejected above, this runs whether the update succeeded, failed or
        ' was declined, so the grid reloads and both buttons hide.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim m = LocalizedMsgBox("Are you sure you want to Delete the Color Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If m = vbYes Then
                ' Deletes every row whose name equals the selected row's value, after the user
                ' confirms.
                sql = " Delete Setup_Diamond_Color  where Diamond_Color= @Color"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Color", DG(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' Lists all names in ascending order. It then clears and focuses T_Color, so after each save,
    ''' update or delete the input starts empty.
    ''' </summary>
    Sub load_grid()
        sql = " select Diamond_Color as [COLOR] FROM Setup_Diamond_Color order by Diamond_Color ASC "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        T_Color.Clear()
        T_Color.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Color.KeyPress
        ' Swallows the apostrophe key (character code 39), so that character cannot be typed into
        ' the colour name.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' Clicks are ignored when the first selected row is the grid's last row. Any other row
        ' shows both buttons and loads its value for editing.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Color.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString()
        End If

    End Sub

End Class
