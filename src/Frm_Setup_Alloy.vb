' Maintains the list of alloy types (name and price) in the Setup_Alloy table, hiding deleted rows
' through a Delete_Flag column instead of removing them. Every handler shares one connection,
' which each step opens just around its own command and closes again. Load sets the connection
' string and calls load_grid, which fills DG with active rows and clears the inputs. Clicking a
' grid row copies its values into the text boxes and shows Update and Delete, which act on the
' selected row's ID and then reload the grid and hide those buttons again.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Alloy
    ''' <summary>
    ''' Shared by all handlers; each step overwrites sql, cmd and adp before use, so none of them
    ''' carries meaning between calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Alloy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)


        ' Layout, zoom, fonts, spinners from Main Menu
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Hover translations
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection
        ' The first app setting, by position, is taken as the connection string, so its order in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Name.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type Of Alloy is mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If
            If T_Price.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Only rows with Delete_Flag '0' are counted, so a name that exists only on a deleted
            ' row can be saved again.
            sql = " select count(ID) FROM Setup_Alloy where Name=@Name and Delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The count comes back as a single cell, which is shown in DG1 and read from its first
            ' cell.
            DG1.DataSource = dt
            Dim xx As String
            xx = DG1.Item(0, 0).Value.ToString()
            ' A nonzero count means this name is already stored among the listed entries, so nothing is inserted.
            If xx <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Type of Alloy Already Exists!", MsgBoxStyle.Information)
                Exit Sub
            End If
            sql = "insert into Setup_Alloy (Name,Price,Delete_Flag) values (@Name,@Price,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@Price", T_Price.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information)

            load_grid()
        Catch ex As Exception
            ' Closing here keeps the shared connection closed after a failure, since a later Open
            ' on an already open connection would throw.
            If con.State <> ConnectionState.Closed Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' Adding 256 makes the second button, No, the default, so pressing Enter does not
            ' confirm by accident.
            Dim msgbox_result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Type Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + 256, "Confirm Update !")
            If msgbox_result = vbYes Then
                If T_Name.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type Of Alloy is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                If T_Price.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Price is mandatory", MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' Excluding the selected row's own ID lets an entry keep its name: renaming ID 5
                ' to a name held only by ID 5 counts 0, but if active ID 7 holds it the count is 1
                ' and the update stops.
                cmd = New SqlCommand(" select count(ID) FROM Setup_Alloy where Name=@Name and Delete_Flag='0' and ID<>@ID ", con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString())
                con.Open()
                Dim xx As String = cmd.ExecuteScalar().ToString()
                con.Close()
                If xx <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type of Alloy Already Exists!", MsgBoxStyle.Information)
                    Exit Sub
                End If
                sql = "Update Setup_Alloy set Price=@Price,Name=@Name 
                        where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Price", T_Price.Text)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' This runs whether the user confirmed, declined or hit an error, so the inputs are always
        ' cleared and the row must be selected again.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False


    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msgbox_result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Type Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + 256, "Confirm Delete !")
            If msgbox_result = vbYes Then
                ' Only the flag, date and user are set; the row stays in the table, and
                ' load_grid's Delete_Flag='0' filter is what drops it from the list.
                sql = " Update Setup_Alloy Set Delete_Flag='1', 
                    Delete_Date=@Delete_Date, Delete_User =@Delete_User
                where ID= @ID"
                cmd = New SqlCommand(sql, con)
                ' The delete date is stored as the text form of the current local time.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' The user name is read from the login form's text box.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item("ID", DG.SelectedRows.Item(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Sub load_grid()
        sql = " select ID,Name,Price FROM Setup_Alloy Where Delete_Flag='0'
                order by Name ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Binding a new table replaces the grid contents, and the following clears reset the
        ' inputs so a fresh entry starts empty.
        DG.DataSource = dt

        T_Price.Clear()
        T_Name.Clear()

        T_Name.Focus()


    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid row is skipped, so clicking it shows no buttons and copies no values.
        If DG.SelectedRows.Item(0).Index = DG.RowCount - 1 Then Exit Sub
        B_Delete.Visible = True
        B_Update.Visible = True

        T_Name.Text = DG.Item("Name", DG.SelectedRows.Item(0).Index).Value.ToString()
        T_Price.Text = DG.Item("Price", DG.SelectedRows.Item(0).Index).Value.ToString()

    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        ' Character code 39 is the apostrophe; marking it handled stops it from being typed into
        ' the name box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Return
        End If
        e.Handled = False
    End Sub
    Private Sub T_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Price.KeyPress
        ' Same apostrophe block for the price box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
            Return
        End If
        e.Handled = False
    End Sub
    Private Sub T_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Price.TextChanged

    End Sub

End Class
