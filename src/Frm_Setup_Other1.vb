' Maintains the list of values in table Setup_Other1 through a grid and one text box, letting the
' user add, rename and soft-delete entries under a heading taken from Frm_Main.Other1. Load must
' run first, because it builds the single shared connection that every handler opens and closes
' around each command. Each button handler writes through that connection and then calls
' load_grid, which re-reads the undeleted rows, rebinds the grid and resets the text box. A rename
' also rewrites matching Inventory rows so both tables keep the same text.
Imports System.Data.SqlClient

Public Class Frm_Setup_Other1
    ''' <summary>
    ''' Shared by every handler, and each one overwrites these before running its command, so
    ''' nothing carries over between clicks.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Other1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of keys in the config file
        ' decides which connection string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)

        load_grid()

        Me.Text = "Setup - " & Frm_Main.Other1
        Label1.Text = Frm_Main.Other1
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            If T_Other1.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Only rows with delete_flag '0' are counted, so a value that was soft-deleted can be
            ' added again as a new row.
            sql = " select count(ID)FROM Setup_Other1 where Other1=@Other1 and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other1", T_Other1.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            ' The count lands in the first cell of the helper grid DG1, and any text other than
            ' "0" means a live duplicate exists.
            Dim val As String = DG1.Item(0, 0).Value.ToString
            If val <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "insert into Setup_Other1 (Other1,Delete_Flag) values (@Other1,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other1", T_Other1.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' Nothing is written unless the answer is Yes, but the grid is reloaded either way (not when a
        ' name check stops the update).
        Dim res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Entry ?", 276, "Confirm Update !")

        If res = MsgBoxResult.Yes Then
            If T_Other1.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Value can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Leaving out the selected row's own ID keeps an unchanged name from counting as its
            ' own duplicate.
            sql = " select count(ID) FROM Setup_Other1 where Other1=@Other1 and delete_flag='0' and ID<>@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other1", T_Other1.Text)
            ' Grid column 1 holds the row ID and column 2 the value, matching how load_grid's
            ' columns are read throughout this form.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim cnt As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If cnt <> 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Value Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "Update Setup_Other1 set Other1=@Other1 where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Other1", T_Other1.Text)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try


            ' Column 2 still shows the old name here, because load_grid has not yet rebound the
            ' grid. For example, renaming Red to Crimson rewrites every Inventory row whose Other1
            ' is Red.
            If T_Other1.Text <> DG.Item(2, DG.SelectedRows(0).Index).Value.ToString Then
                sql = "Update Inventory set Other1=@Other1
            where Other1= @OldOther1"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Other1", T_Other1.Text)
                cmd.Parameters.AddWithValue("@OldOther1", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False


    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim res = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Entry ?", 276, "Confirm Delete !")

            If res = MsgBoxResult.Yes Then
                ' The row stays in the table with Delete_Flag '1', so load_grid and both duplicate
                ' checks stop seeing it, while Inventory rows keep their text.
                sql = " Update Setup_Other1 set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User= @Delete_User" & "  where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' CStr formats the current date and time as text in the current culture's format,
                ' so that text is what gets stored.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try


        ' Runs even when the delete is declined or fails, so the text box is cleared and both edit
        ' buttons are hidden either way.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Sub load_grid()
        ' Doubling each ] keeps the alias a valid bracketed name. For example, a heading of Size]A
        ' becomes [Size]]A].
        sql = " select ID, Other1 as [" & Replace(Frm_Main.Other1, "]", "]]") & "] FROM Setup_Other1 where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hides the ID column from the user, while the handlers above still read it by index.
        DG.Columns(1).Visible = False
        T_Other1.Clear()
        T_Other1.Focus()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks are ignored when the selected row is the grid's last row, so the edit buttons
        ' appear only for earlier rows.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Other1.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString

    End Sub


    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Other1.KeyPress
        ' Character code 39 is the apostrophe, and marking it handled stops it from being typed
        ' into the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

End Class
