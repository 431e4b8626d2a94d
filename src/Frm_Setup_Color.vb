' Maintains a list of item colors in the Setup_Color table: adding, renaming and deleting entries
' and showing the sorted list in grid DG. The Load handler builds the shared connection and fills
' the grid, and every other handler reuses that connection, opening it just around each command
' and closing it again, with a Finally as backup. Add and rename both check for duplicates before
' writing. After each change, load_grid refreshes the grid and empties the text box.
Imports System.Data.SqlClient
Public Class Frm_Setup_Color

    ''' <summary>
    ''' These are shared by all handlers and replaced per query. con exists only after the Load
    ''' handler runs.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' Only an exactly empty box is rejected, so a value made only of spaces passes this
            ' check.
            If T_Color.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Color can not be Empty", MsgBoxStyle.Information, "")

            Else
                ' The count query returns one row with one cell, which the code reads back through
                ' DG1.
                sql = " select count(ID)FROM Setup_Color where Item_Color=@Color "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Color", T_Color.Text.ToString())
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt

                Dim chk As String
                ' Cell (0,0) holds the count as text. For example, if "Red" is stored once, chk is
                ' "1" and nothing is inserted.
                chk = DG1(0, 0).Value.ToString()
                If chk <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Color Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Setup_Color (Item_Color) values (@Color)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Color", T_Color.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' If a query threw while the connection was open, it is closed here so that the next
            ' Open call does not fail.
            If con.State <> ConnectionState.Closed Then con.Close()
        End Try
    End Sub
    Private Sub Frm_Setup_Color_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Switch the language of the buttons and textboxes
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Apply saved layout from Control_Customizer
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply hover translations
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' The first entry in appSettings is used as the connection string, so its position in the
        ' config file matters.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim Message, Title, Default_Renamemsgbox
            Dim MyValue
            Message = "Are you sure you want to Update the Color Entry ?"
            Default_Renamemsgbox = 276
            Title = "Confirm Update !"

            ' Only a Yes answer continues. Any other answer skips the rest, but the grid is still
            ' reloaded below.
            MyValue = Cls_Other_Functions.LocalizedMsgBox(Message, Default_Renamemsgbox, Title)

            If MyValue = MsgBoxResult.Yes Then

                If T_Color.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Color can not be Empty", MsgBoxStyle.Information, "")
                Else
                    ' The row being renamed is excluded, so saving "Red" as "Red" counts 0 and
                    ' goes ahead. Renaming "Red" to "Blue" when "Blue" exists counts 1 and is
                    ' refused.
                    cmd = New SqlCommand("select count(ID) FROM Setup_Color where Item_Color=@NewColor and Item_Color<>@OldColor", con)
                    cmd.Parameters.AddWithValue("@NewColor", T_Color.Text)
                    ' The old value is read from column 1 of the selected row. With no row
                    ' selected, SelectedRows(0) throws, and the Catch shows the message.
                    cmd.Parameters.AddWithValue("@OldColor", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    Dim dupCount As Integer = CInt(cmd.ExecuteScalar())
                    con.Close()
                    If dupCount > 0 Then
                        Cls_Other_Functions.LocalizedMsgBox("Color Already Exists!", MsgBoxStyle.Information, "")
                    Else
                        ' Every row whose color equals the old text is renamed, not just one ID.
                        sql = "Update Setup_Color set Item_Color=@NewColor where Item_Color= @OldColor"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@NewColor", T_Color.Text)
                        cmd.Parameters.AddWithValue("@OldColor", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If
                End If

            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            If con.State <> ConnectionState.Closed Then con.Close()
        End Try
        ' This runs after the Try block whether or not the update succeeded, and it also clears
        ' the text box. An exception thrown in load_grid itself is not caught here.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Message, Title, Default_Renamemsgbox
            Dim MyValue
            Message = "Are you sure you want to Delete the Color Entry ?"
            Default_Renamemsgbox = 276
            Title = "Confirm Delete !"

            MyValue = Cls_Other_Functions.LocalizedMsgBox(Message, Default_Renamemsgbox, Title)

            If MyValue = MsgBoxResult.Yes Then

                ' Every row matching the selected color text is removed.
                sql = " Delete Setup_Color  where Item_Color= @Color"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Color", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            If con.State <> ConnectionState.Closed Then con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Sub load_grid()
        sql = " select Item_Color as [COLOR] FROM Setup_Color order by Item_Color ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG.DataSource = dt2

        ' Clearing the box here means that after any insert, rename or delete, the next entry
        ' starts empty.
        T_Color.Clear()
        T_Color.Focus()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Color.KeyPress
        ' The apostrophe key (code 39) is swallowed, so that character cannot be typed into the
        ' box, although it can still be pasted.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click on the grid's last row leaves the edit buttons hidden and the text box
        ' unchanged. Any other row shows both buttons and copies its color into the box for
        ' editing.
        If (DG.SelectedRows(0).Index = DG.RowCount - 1) Then
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Color.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        End If
    End Sub
End Class
