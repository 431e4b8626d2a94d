' Maintains the list of Other2 values in the Setup_Other2 table. The grid shows rows not flagged
' as deleted, the text box holds the value being added or edited, and the buttons insert, rename
' or soft-delete that value. Every handler reuses the shared connection and command fields,
' opening the connection just before each command and closing it right after, and again in each
' Catch block. Selecting a grid row fills the text box and shows Update and Delete. Both of those
' actions reload the grid and hide the two buttons again.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Other2

    ''' <summary>
    ''' Shared by all handlers and overwritten by each query, so none of them keeps state between
    ''' calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Other2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The first appSettings entry is used as the connection string, so the order of entries in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings(0)
        load_grid()
        Me.Text = "Setup - " + Frm_Main.Other2
        Label1.Text = Frm_Main.Other2
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            If T_Other2.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The duplicate check ignores soft-deleted rows, so a value deleted earlier can be
            ' added again as a new row.
            sql = " select count(ID)FROM Setup_Other2 where Other2=@Other2 and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other2", T_Other2.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The count is bound to DG1 and read back from its first cell. For example, if the
            ' value already exists once, the cell holds "1" and the insert is skipped.
            DG1.DataSource = dt

            Dim result As String = DG1.Item(0, 0).Value.ToString()

            If result <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' New rows start with Delete_Flag '0' so that load_grid shows them.
            sql = "insert into Setup_Other2 (Other2,Delete_Flag) values (@Other2,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other2", T_Other2.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")

            load_grid()
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_Other2.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Dim msgbox_result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Entry ?", 276, "Confirm Update !")
        Try
        If (msgbox_result = vbYes) Then

            ' The selected row's own ID is excluded, so saving a row under its unchanged value
            ' does not count as a duplicate.
            cmd = New SqlCommand(" select count(ID) FROM Setup_Other2 where Other2=@Other2 and delete_flag='0' and ID<>@ID ", con)
            cmd.Parameters.AddWithValue("@Other2", T_Other2.Text)
            ' Grid column 1 is read as the row ID and column 2 as the shown value. load_grid hides
            ' column 1.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            Dim n As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If n > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = "Update Setup_Other2 set Other2=@Other2 where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other2", T_Other2.Text)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The grid still holds the old value here because it is reloaded only after the Try
            ' block. Comparing against column 2 tells whether the name changed and which Inventory
            ' value to replace.
            If T_Other2.Text <> DG.Item(2, DG.SelectedRows(0).Index).Value.ToString() Then
                sql = "Update Inventory set Other2=@Other2
            where Other2=@OldOther2"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Other2", T_Other2.Text)
                cmd.Parameters.AddWithValue("@OldOther2", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try


        ' Runs whether the user confirmed, declined or hit an error, so the text box is always
        ' cleared afterwards.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msgbox_result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Entry ?", 276, "Confirm Delete !")

            If (msgbox_result = vbYes) Then
                ' This is a soft delete: the row stays in the table but load_grid no longer shows
                ' it. The date is stored as Now converted to text, and the user as the login name
                ' in upper case.
                sql = " Update Setup_Other2 set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User=@DeleteUser  where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now()))
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper())
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Sub load_grid()
        ' The value column is captioned with Frm_Main.Other2. Closing brackets are doubled, so a
        ' caption such as A]B becomes [A]]B] and cannot end the alias early.
        sql = " select ID, Other2 as [" & Frm_Main.Other2.Replace("]", "]]") & "] FROM Setup_Other2 where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns.Item(1).Visible = False

        ' Every reload empties and focuses the input, so after any add, update or delete the box
        ' is ready for a new value.
        T_Other2.Clear()
        T_Other2.Focus()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub


    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Skips the grid's last row, which in a grid that allows adding rows is the empty new-row
        ' entry with no ID.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True

            T_Other2.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()

        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Other2.KeyPress
        ' Character code 39 is the apostrophe. Marking it handled stops it from being typed into
        ' the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
