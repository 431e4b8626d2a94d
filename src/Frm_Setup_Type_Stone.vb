' Maintains the stone-type list in the Setup_Type_Stone table from one form. Load localizes the
' form, builds one SqlConnection and fills grid DG. Every later command reuses that connection,
' opening and closing it around each call. Clicking a row fills T_Type_Stone and shows Update and
' Delete, which find the target row by its old text. Adding an entry first counts matches through
' helper grid DG1 to refuse duplicates.
Imports System.Data.SqlClient

Public Class Frm_Setup_Type_Stone
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Type_Stone_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' AppSettings.Get(0) reads the first appSettings key by position, so reordering keys in
        ' the config file changes the database used.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Sub load_grid()
        ' load_grid also clears and focuses the text box, so calling it after any change readies
        ' the form for the next entry.
        sql = " select Type_Stone as [Type_Stone] FROM Setup_Type_Stone order by Type_Stone ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        T_Type_Stone.Clear()
        T_Type_Stone.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only an exactly empty box is rejected; text of spaces goes on to the duplicate
            ' check.
            If T_Type_Stone.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type_Stone can not be Empty", MsgBoxStyle.Information, "")
            Else

                sql = " select count(ID)FROM Setup_Type_Stone where Type_Stone=@Type_Stone "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Stone", T_Type_Stone.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                ' The count arrives as a one-cell table; binding it to DG1 lets the next line read
                ' it from cell (0, 0).
                DG1.DataSource = dt2

                Dim coun As String
                coun = DG1(0, 0).Value.ToString()

                ' Any nonzero count, e.g. "1", means the name exists, so the insert is skipped.
                If coun <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type_Stone Already Exists!", MsgBoxStyle.Information, "")
                Else


                    sql = "insert into Setup_Type_Stone (Type_Stone) values (@Type_Stone)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Type_Stone", T_Type_Stone.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            ' Closes the shared connection so later operations can open it again after a failure.
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg = "Are you sure you want to Update the Type_Stone Entry ?"
            ' The flags combine: YesNo buttons, a critical icon, and DefaultButton2 so Enter picks
            ' No.
            Dim style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title = "Confirm Update !"
            Dim response = Cls_Other_Functions.LocalizedMsgBox(CStr(msg), CType(style, MsgBoxStyle), CStr(title))

            If response = MsgBoxResult.Yes Then
                sql = "Update Setup_Type_Stone set Type_Stone=@New_Type_Stone where Type_Stone=@Old_Type_Stone"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@New_Type_Stone", T_Type_Stone.Text)
                ' The old value comes from column 1 of the selected row; every row holding that
                ' text is renamed.
                cmd.Parameters.AddWithValue("@Old_Type_Stone", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs whether the user confirmed, declined or hit an error, so the grid always refreshes
        ' and the buttons hide.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg = "Are you sure you want to Delete the Type_Stone Entry ?"
            Dim style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title = "Confirm Delete !"
            Dim response = Cls_Other_Functions.LocalizedMsgBox(CStr(msg), CType(style, MsgBoxStyle), CStr(title))

            If response = MsgBoxResult.Yes Then
                sql = " Delete Setup_Type_Stone  where Type_Stone=@Type_Stone"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Stone", DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString)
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

    Private Sub T_Type_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type_Stone.KeyPress
        ' Code 39 is the single quote; Handled drops that keystroke before it reaches the box.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is skipped, so clicking it leaves the box and buttons unchanged.
        If DG.SelectedRows.Item(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Type_Stone.Text = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString

        End If
    End Sub
End Class
