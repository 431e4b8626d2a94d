' Maintains the location list in the Setup_Location table: the grid shows only rows whose
' Delete_Flag is '0', and the form adds, renames and soft-deletes entries. Every handler shares
' the one connection and command fields, opening the connection just before each statement and
' closing it right after. Adding or renaming first runs a count query for the same active name and
' stops if it finds one. A rename of a location also rewrites the matching Location values in
' Inventory. After each add, rename or delete, load_grid reloads the grid and clears the text box.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Location
    ''' <summary>
    ''' These fields are shared by all handlers, and each handler replaces cmd and adp before use,
    ''' so no statement depends on an earlier one's parameters.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Location_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is whatever appSettings entry comes first, so the order of entries
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only an exactly empty string is rejected here, so text made of spaces still reaches
            ' the duplicate check and the insert.
            If T_Location.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Location can not be Empty", MsgBoxStyle.Information, "")

            Else
                sql = " select count(ID)FROM Setup_Location where Location=@Location and delete_flag='0' "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Location", T_Location.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' The count result is shown in DG1 and read back from its first cell, so for
                ' example a count of 1 gives "1" and the insert is skipped.
                DG1.DataSource = dt
                Dim cell = DG1(0, 0).Value.ToString
                If cell <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Location Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                Else
                    sql = "insert into Setup_Location (Location,Delete_Flag) values (@Location,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Location", T_Location.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim Txt = "Are you sure you want to Update the Location Entry ?"
        Dim Style = 276
        Dim Title = "Confirm Update !"
        Dim Response = Cls_Other_Functions.LocalizedMsgBox(Txt, Style, Title)
        If Response = MsgBoxResult.Yes Then
            If T_Location.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Location can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Try
                ' ID<>@ID leaves out the row being edited, so saving a location under its own
                ' unchanged name is not counted as a duplicate.
                sql = "select count(ID) FROM Setup_Location where Location=@Location and delete_flag='0' and ID<>@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Location", T_Location.Text)
                ' The grid's column 1 is read as the row ID. With no selected row, SelectedRows(0)
                ' throws, and the Catch below shows the message.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim count = CInt(cmd.ExecuteScalar())
                con.Close()
                If count > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Location Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                sql = "Update Setup_Location set Location=@Location where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Location", T_Location.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The grid has not been reloaded yet, so its Location cell still holds the old
                ' name. When that differs from the new text, Inventory rows carrying the old name
                ' are renamed to match.
                If T_Location.Text <> DG.Item("Location", DG.SelectedRows(0).Index).Value.ToString Then
                    sql = "Update Inventory set Location=@NewLocation
            where Location=@OldLocation"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@NewLocation", T_Location.Text)
                    cmd.Parameters.AddWithValue("@OldLocation", DG.Item("Location", DG.SelectedRows(0).Index).Value.ToString())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            Catch ex As Exception
                If con.State = ConnectionState.Open Then con.Close()
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        End If
        ' This runs whether the user answered Yes or not and even after an error, so the text box
        ' is always cleared and both buttons hidden.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Txt = "Are you sure you want to Delete the Location Entry ?"
            Dim Style = 276
            Dim Title = "Confirm Delete !"
            Dim Response = Cls_Other_Functions.LocalizedMsgBox(Txt, Style, Title)
            If Response = MsgBoxResult.Yes Then
                sql = " Update Setup_Location set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User=@DeleteUser  where id=@ID"
                cmd = New SqlCommand(sql, con)
                ' The delete date is stored as the string form of the current local time, so its
                ' format follows the current culture.
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                ' The deleting user is the upper-cased text of the login form's user box.
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    ''' <summary>
    ''' Has no error handling of its own, so failures surface in the caller's Catch. When called
    ''' from the Load event, no Catch surrounds it.
    ''' </summary>
    Sub load_grid()

        sql = " select ID, Location as [Location] FROM Setup_Location where delete_Flag ='0' order by ID ASC "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 1 is the ID column used by the update and delete handlers, so it stays in the
        ' grid but is hidden.
        DG.Columns(1).Visible = False
        T_Location.Clear()
        T_Location.Focus()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored and leave the buttons hidden.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            ' Column 2 holds the location text, which is copied into the box for editing.
            T_Location.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Location.KeyPress
        ' Character code 39, the single quote, is swallowed, so it can never be typed into the
        ' location box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
