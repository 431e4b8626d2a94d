' Maintains a table of stone names with abbreviations, shown in a grid and edited through two text
' boxes. Every handler reuses the shared sql, con, cmd and adp fields, so the connection made in
' Load must exist before any button is used. Clicking a grid row copies its values into the boxes
' and reveals the update and delete buttons. Save, update and delete each check or change rows
' matched by name, then call load_grid to refresh the list.
Imports System.Data.SqlClient
Public Class Frm_Setup_Stone_Names
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Stone_Names_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, and this one connection is opened
        ' and closed around each command elsewhere.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Besides refreshing the rows, it empties both boxes and focuses the name, so every save,
    ''' update and delete ends with blank input.
    ''' </summary>
    Sub load_grid()
        sql = " select Name,Abbreviation FROM Setup_Stone_Names order by Name ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dtb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtb)
        con.Close()
        DG.DataSource = dtb

        T_Abbreviation.Clear()
        T_Name.Clear()
        T_Name.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only an empty name is refused; an empty abbreviation or a name of spaces passes.
            If T_Name.Text = "" Then
                LocalizedMsgBox("Name can not be Empty", MsgBoxStyle.Information)
            Else
                sql = " select count(ID)FROM Setup_Stone_Names where Name=@Name "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text.ToString())
                adp = New SqlDataAdapter(cmd)
                Dim dtb As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtb)
                con.Close()
                DG1.DataSource = dtb
                ' The one-cell count result is compared as text, so one existing match gives "1"
                ' and the insert is skipped.
                Dim count As String = DG1.Item(0, 0).Value.ToString()
                If count <> "0" Then

                    LocalizedMsgBox("Name Already Exists!", MsgBoxStyle.Information)
                Else
                    sql = "insert into Setup_Stone_Names (Name,Abbreviation) 
                    values (@Name,@Abbreviation)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Abbreviation", T_Abbreviation.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information)
                    load_grid()
                End If
            End If

        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Closing here covers an exception thrown between Open and Close, and closing an
            ' already closed SqlConnection is allowed.
            con.Close()
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want to Update the Name Entry ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Update !"    ' Define title.

            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then    ' User chose Yes.

                ' Excluding the old name lets a row keep its own name: changing only the
                ' abbreviation of "Ruby" gives a count of 0.
                sql = " select count(ID)FROM Setup_Stone_Names where Name=@Name and Name<>@OldName "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                ' The old name comes from column 1 of the first selected row; with no selection
                ' SelectedRows(0) throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@OldName", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim count As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If count > 0 Then
                    LocalizedMsgBox("Name Already Exists!", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' The row is found by its old name, not its ID, so every row holding that name is
                ' changed.
                sql = "Update Setup_Stone_Names set Name=@Name
                , Abbreviation =@Abbreviation 
                where Name= @OldName"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Abbreviation", T_Abbreviation.Text)
                cmd.Parameters.AddWithValue("@OldName", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
            End If
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        ' The grid reloads and the buttons hide even after No, which clears both text boxes; a
        ' taken name leaves them as typed.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want to Delete the Name Entry ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Delete !"    ' Define title.

            Response = LocalizedMsgBox(Msg, Style, Title)
            If Response = vbYes Then    ' User chose Yes.

                sql = " Delete Setup_Stone_Names  where Name= @Name"
                cmd = New SqlCommand(sql, con)
                ' Deletion is also by name, taken from column 1 of the first selected row.
                cmd.Parameters.AddWithValue("@Name", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else

            End If
        Catch ex As Exception
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        ' This runs after either answer, so the boxes are emptied and the buttons stay hidden
        ' until another row is clicked.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        ' Character code 39 is the apostrophe; marking it handled drops that keystroke from the
        ' name box, though pasted text is not filtered here.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last row is ignored, so it neither fills the boxes nor shows the buttons.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            ' Columns 1 and 2 are read as name and abbreviation, matching the columns the update
            ' and delete handlers use.
            T_Name.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Abbreviation.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

End Class
