' Maintains the list of bank names in the Setup_Bank table through a grid and one text box. Load
' applies language and layout, builds the shared connection and calls load_grid, which every
' button handler calls again afterward to refresh the grid and reset the text box. Add checks for
' a duplicate name before inserting, Update renames the selected row only if no other row already
' has the new name, and Delete removes rows by name. Each command opens and closes the one shared
' connection, and every Finally closes it again after a failure.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Banks
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Banks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Uses the first appSettings entry by position, so reordering the config file's settings
        ' changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click 'ADD
        Try
            If T_Bank.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Bank can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = " select count(ID)FROM Setup_Bank where Bank=@Bank "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bank", T_Bank.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            DG1.DataSource = dt
            ' The duplicate count comes back as a single cell shown in DG1 and is compared as
            ' text; for example, if the name is already stored once, the cell reads "1", which is
            ' not "0", so the insert is skipped.
            Dim i As String = DG1(0, 0).Value.ToString

            If i <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Bank Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "insert into Setup_Bank (Bank) values (@Bank)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bank", T_Bank.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' 276 combines the MsgBoxStyle values YesNo (4), Critical (16) and DefaultButton2
            ' (256), so No is the default answer.
            Dim Result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Bank Entry ?", 276, "Confirm Update !")
            If Result = MsgBoxResult.Yes Then
                If T_Bank.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Bank can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' The NOT EXISTS guard makes the rename a single statement; zero affected rows is
                ' shown as "already exists", even when the old name has already gone. Renaming a
                ' bank to its own name still succeeds because the check excludes @OldBank.
                sql = "Update Setup_Bank set Bank=@NewBank where Bank= @OldBank and not exists (select 1 from Setup_Bank where Bank=@NewBank and Bank<>@OldBank)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewBank", T_Bank.Text)
                ' Reads the second grid column of the selected row; with no row selected,
                ' SelectedRows(0) throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@OldBank", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                If cmd.ExecuteNonQuery() = 0 Then Cls_Other_Functions.LocalizedMsgBox("Bank Already Exists!", MsgBoxStyle.Information, "")
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        ' These lines run whether the user confirms, cancels or the query fails (not after an
        ' empty name), so the text box is cleared and the buttons are hidden.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim RESULT = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Bank Entry ?", 276, "Confirm Delete !")
            If RESULT = MsgBoxResult.Yes Then
                ' Matches by name, so every row with that name is deleted.
                sql = " Delete Setup_Bank  where Bank= @Bank"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bank", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Sub load_grid()
        sql = " select Bank as [BANK] FROM Setup_Bank order by Bank ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        ' Clearing and refocusing here means each add, update and delete ends with an empty text
        ' box.
        T_Bank.Clear()
        T_Bank.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row do nothing; any other row loads its name for editing and
        ' shows the update and delete buttons. This handler has no Try, so a click with no
        ' selected row throws.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Bank.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        End If

    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Bank.KeyPress
        ' Blocks typing the apostrophe (character code 39); pasted text is not filtered by this
        ' handler.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Bank_TextChanged(sender As Object, e As EventArgs) Handles T_Bank.TextChanged

    End Sub
End Class
