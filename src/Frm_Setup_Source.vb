' Maintains the Setup_Source table of source names through a form. On load it localises the form,
' builds one shared SqlConnection from the first appSettings entry and fills grid DG with all
' sources sorted by name. Adding a source rejects an empty or already existing name before
' inserting it. Clicking a grid row copies its name into T_Source and shows the update and delete
' buttons. Update and delete act on the selected row's name after a Yes/No confirmation, then
' reload the grid and hide both buttons.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Source

    ''' <summary>
    ''' These fields are reused by every handler: each call overwrites sql, cmd and adp, and all
    ''' commands run on the single connection in con.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Source_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is read by position, so whichever appSettings entry comes first is
        ' used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' This must follow the connection setup, because load_grid opens con straight away.
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try

            If T_Source.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Source can not be Empty", vbInformation, "")
            Else
                ' The count is shown in the DG1 grid and read back from its first cell rather than
                ' taken from ExecuteScalar.
                sql = " select count(ID)FROM Setup_Source where Source=@Source "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Source", T_Source.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt

                ' A value of "0" means no row holds this name; any other count, such as "1", stops
                ' the insert before it runs.
                Dim valuee As String = DG1(0, 0).Value.ToString()
                If valuee <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Source Already Exists!", vbInformation, "")
                    Exit Sub
                End If

                sql = "insert into Setup_Source (Source) values (@Source)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Source", T_Source.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
                load_grid()
            End If


        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            ' Closing here covers an exception thrown while the connection was still open.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try

            If T_Source.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Source can not be Empty", vbInformation, "")
                Exit Sub
            End If
            ' Excluding the old name stops an unchanged name from counting as a duplicate. For
            ' example, keeping "Web" as "Web" gives a count of 0, while renaming it to another
            ' existing name gives 1 or more.
            cmd = New SqlCommand("select count(ID) FROM Setup_Source where Source=@NewSource and Source<>@OldSource", con)
            cmd.Parameters.AddWithValue("@NewSource", T_Source.Text)
            ' The old name comes from column 1 of the selected DG row; the update below matches
            ' rows by that value, not by ID.
            cmd.Parameters.AddWithValue("@OldSource", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim found As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If found > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Source Already Exists!", vbInformation, "")
                Exit Sub
            End If

            Dim msg As Object = "Are you sure you want to Update the Source Entry ?"
            Dim style As Object = 36 + 240
            Dim title As Object = "Confirm Update !"
            Dim response As Object

            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            ' A No answer skips the command, but the grid reload and button hiding below still
            ' run.
            If response = vbYes Then
                sql = "Update Setup_Source set Source=@NewSource where Source=@OldSource"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewSource", T_Source.Text)
                cmd.Parameters.AddWithValue("@OldSource", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If


        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' The grid is reloaded and both buttons hidden whether the user confirmed, declined or the
        ' command failed (not when the empty or duplicate check stops the update), so a stale
        ' selection cannot be reused.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg As Object = "Are you sure you want to Delete the Selected Entry ?"
            Dim style As Object = 36 + 240
            Dim title As Object = "Confirm Delete !"
            Dim response As Object

            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response = vbYes Then

                ' Every row whose Source equals the selected name is deleted.
                sql = " Delete Setup_Source  where Source=@Source"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Source", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try
        ' As with update, this runs whether the user confirmed, declined or the delete failed.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Reloading also clears and focuses T_Source, so every caller leaves the text box empty.
    ''' </summary>
    Sub load_grid()
        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Source.Clear()
        T_Source.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last grid row does nothing. For example, with 5 rows, selecting index 4
        ' neither shows the buttons nor copies a name.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Source.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Source.KeyPress
        ' Character code 39 is the apostrophe, so this stops a single quote from being typed into
        ' T_Source.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If


    End Sub
End Class
