' Keeps the Setup_Anniversary_Type table of anniversary types: it adds, renames and soft-deletes
' rows, and shows the rows that are not deleted in the DG grid. Every handler shares one
' SqlConnection, created at load, and opens and closes it around each command. The Catch blocks
' also close it, so the next Open does not fail on a connection left open. load_grid reloads the
' grid and clears the text box. Clicking a row copies its Type into the text box and shows Update
' and Delete, which those handlers hide again after reloading.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Anniversary_Type
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Client_Anniversary_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so that entry must stay first in the
        ' config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Call load_grid()
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            ' Only the exact empty string is rejected, so text made only of spaces is accepted.
            If T_Type.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The duplicate check only counts rows that are not deleted, so a soft-deleted type
            ' with the same text does not block a new one.
            sql = " select count(ID) FROM Setup_Anniversary_Type where Type=@Type and delete_flag=0 "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type", T_Type.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The count comes back through the DG1 grid and is read from its cell (0,0), so DG1
            ' must stay bound for this check to work.
            DG1.DataSource = dt
            Dim xnumber As String = DG1(0, 0).Value.ToString

            If xnumber <> "0" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The flag is stored as '0', which is the value load_grid filters on.
            sql = "insert into Setup_Anniversary_Type (Type,delete_flag) values (@Type,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type", T_Type.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            Call load_grid()

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim X As Object
            ' The style 276 is 256 + 16 + 4, which gives Yes/No buttons with a critical icon and
            ' No as the default button.
            X = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Color Entry ?", 276, "Confirm Update !")
            If X = vbYes Then
                If T_Type.Text = "" Then
                    Call Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding @OldType leaves out the row being edited. Saving "Wedding" unchanged
                ' counts 0 and goes ahead, while renaming it to an existing "Birthday" counts 1
                ' and stops.
                cmd = New SqlCommand("select count(ID) FROM Setup_Anniversary_Type where Type=@Type and delete_flag=0 and Type<>@OldType", con)
                cmd.Parameters.AddWithValue("@Type", T_Type.Text)
                ' With no selected row, SelectedRows(0) throws, and the Catch below shows the
                ' message.
                cmd.Parameters.AddWithValue("@OldType", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim found As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If found > 0 Then
                    Call Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Rows are matched by their old Type text rather than by ID, with no delete_flag
                ' condition, so every row holding that text is renamed.
                sql = "Update Setup_Anniversary_Type set Type=@Type where Type= @OldType"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type", T_Type.Text)
                cmd.Parameters.AddWithValue("@OldType", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs even when the user answers No (not when the empty or duplicate check stops the
        ' update), which clears the text box and hides the buttons until a row is picked again.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim X As Object
            X = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to delete the Entry ?", 276, "Confirm Delete !")
            If X = vbYes Then
                ' Now is joined into the SQL as text in the machine's date format, while the user
                ' and ID go in as parameters. The row is kept and only flagged, and load_grid then
                ' leaves it out.
                sql = " Update Setup_Anniversary_Type set Delete_Flag='1',Delete_Date='" & Now & "',Delete_User= @User  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                ' Column 1 holds the ID, which load_grid hides but this still reads.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This runs whatever the answer, so choosing No also clears the text box and hides the
        ' buttons.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored, so the buttons stay hidden for it.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then Exit Sub
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Type.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
    End Sub

    Public Sub load_grid()
        sql = " select ID, Type FROM Setup_Anniversary_Type where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The query's ID lands at index 1, and Type at index 2 is what the handlers read.
        DG.Columns(1).Visible = False

        ' Clearing the text box and focusing it after every reload readies the form for the next
        ' entry.
        T_Type.Clear()
        T_Type.Focus()

    End Sub

    Private Sub T_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type.KeyPress
        ' Code 39 is the apostrophe, so typed apostrophes are dropped. Text pasted into the box
        ' does not pass through KeyPress.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

End Class
