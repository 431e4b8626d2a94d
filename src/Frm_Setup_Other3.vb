' Keeps the list of values in the Setup_Other3 table, whose display name comes from
' Frm_Main.Other3, and shows the active rows in grid DG. Clicking a row copies its value into
' T_Other3 and reveals the Update and Delete buttons. Add and Update first count active rows with
' the same text so duplicates are refused, and Delete only sets Delete_Flag to '1'. A renamed
' value is also renamed in matching Inventory rows. Every handler opens the one shared connection,
' runs its command and closes it again.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Other3

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Other3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so reordering
        ' the config file changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
        Text = "Setup - " & Frm_Main.Other3
        Label1.Text = Frm_Main.Other3
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try


            If T_Other3.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", vbInformation, "")
            Else
                ' Only rows with delete_flag '0' are counted, so a value that was deleted can be
                ' added again.
                sql = " select count(ID)FROM Setup_Other3 where Other3=@Other3 and delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Other3", T_Other3.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt

                Dim res As String
                ' The count lands in DG1 and is read back from its first cell, so it is the string
                ' "0" when no active row matches.
                res = DG1(0, 0).Value.ToString

                If res <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", vbInformation, "")
                Else

                    sql = "insert into Setup_Other3 (Other3,Delete_Flag) values (@Other3,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim msg = "Are you sure you want to Update the Entry ?"
        ' 16 + 4 + 256 is vbCritical + vbYesNo + vbDefaultButton2, so the dialog has Yes and No
        ' buttons with No as the default.
        Dim style = 16 + 4 + 256
        Dim title = "Confirm Update !"
        Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then
            If T_Other3.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", vbInformation, "")
                Exit Sub
            End If
            ' The selected row's own ID is left out, so saving a row with its text unchanged gives
            ' n = 0 and is not refused.
            cmd = New SqlCommand(" select count(ID) FROM Setup_Other3 where Other3=@Other3 and delete_flag='0' and ID<>@ID ", con)
            cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
            ' The code reads grid column 1 as the row's ID and column 2 as its value, and it needs
            ' a selected row.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim n As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If n > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", vbInformation, "")
                Exit Sub
            End If

            sql = "Update Setup_Other3 set Other3=@Other3 where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try


            ' The grid is not reloaded until after this step, so column 2 still holds the old
            ' value and can be compared with the new text. Only when the text really changed are
            ' the Inventory rows that used the old text moved to the new one, by exact match.
            If Not T_Other3.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString Then
                sql = "Update Inventory set Other3=@Other3
            where Other3= @OldOther3"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
                cmd.Parameters.AddWithValue("@OldOther3", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If


        ' The reload and the hidden buttons happen even when the user answers No.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try


            Dim response2
            Dim msg = "Are you sure you want to Delete the Entry ?"
            Dim style = 16 + 4 + 256
            Dim title = "Confirm Delete !"
            response2 = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If response2 = vbYes Then
                ' The row is kept and only marked deleted, with the time as text in the current
                ' culture and the login name in upper case. load_grid then leaves it out.
                sql = " Update Setup_Other3 set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User= @DeleteUser  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If


        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        ' This runs after the Try block, so the grid reloads even when the delete failed.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Sub load_grid()

        ' The value column takes the configured name as its header, with each ] doubled so it
        ' stays inside the brackets, for example Size]X becomes [Size]]X].
        sql = " select ID, Other3 as [" & Frm_Main.Other3.Replace("]", "]]") & "] FROM Setup_Other3 where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hides the ID column. The update and delete handlers still read the ID from the grid.
        DG.Columns(1).Visible = False
        ' The text box is cleared on every reload, so each add, update or delete ends with an
        ' empty entry.
        T_Other3.Clear()
        T_Other3.Focus()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the grid's last row does nothing.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then

        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Other3.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString


        End If
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Other3.KeyPress
        ' Character code 39 is the apostrophe, which is blocked from being typed into the value
        ' box.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub
End Class
