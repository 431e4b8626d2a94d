' Maintains the Setup_Origin list of origin names through a grid and one text box, letting the
' user add, rename and soft-delete entries. Loading the form builds the shared connection and
' fills the grid. Every handler then reuses the sql, cmd and adp fields, opening and closing the
' connection around each command. Clicking a grid row copies its name into T_ORIGIN and shows the
' Update and Delete buttons, which act on the selected row and are hidden again after the grid
' reloads.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Origin
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Origin_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Apply language to labels and menu
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply hover text translations (tooltips)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        '----open connection
        con = New SqlConnection
        ' The first appSettings entry is taken as the connection string, so its position in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        ' Runs after the connection object exists, because load_grid opens it directly.
        Call load_grid()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'ADD
        Try
            If T_ORIGIN.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Origin can not be Empty", MsgBoxStyle.Information, "")

            Else
                ' Only rows with delete_flag '0' count, so a name that was soft-deleted earlier
                ' can be added again.
                sql = " select count(ID)FROM Setup_Origin where Origin=@Origin and delete_flag='0' "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Origin", T_ORIGIN.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt
                ' The one-cell result is shown in DG1 and read back from cell (0,0); for example,
                ' a count of 1 gives "1" and blocks the insert.
                Dim txt = DG1.Item(0, 0).Value.ToString()

                If txt <> "0" Then
                    Cls_Other_Functions.LocalizedMsgBox("Origin Already Exists!", MsgBoxStyle.Information, "")
                Else
                    ' New rows start as active (Delete_Flag '0'), which is what load_grid and the
                    ' duplicate checks filter on.
                    sql = "insert into Setup_Origin (Origin,Delete_Flag) values (@Origin,'0')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Origin", T_ORIGIN.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
                    ' Reloading also clears and refocuses T_ORIGIN for the next entry.
                    Call load_grid()
                End If


            End If

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        'Update
        Dim confirmed As Boolean = False
        Try
            Dim msg, style, title, Response
            msg = "Are you sure you want to Update the Origin Entry ?"     ' Define message.
            style = vbYesNo + vbCritical + vbDefaultButton2        ' Define buttons.
            title = "Confirm Update !"    ' Define title.
            Response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If Response = vbYes Then    ' User chose Yes.
                If T_ORIGIN.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Origin can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding the selected row's own ID lets an entry be saved with its current name
                ' without being reported as a duplicate of itself.
                cmd = New SqlCommand(" select count(ID) FROM Setup_Origin where Origin=@Origin and delete_flag='0' and ID<>@ID ", con)
                cmd.Parameters.AddWithValue("@Origin", T_ORIGIN.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim n As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Origin Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Set before the update runs; if anything in the Try throws, the Catch resets it
                ' so the Inventory step below is skipped.
                confirmed = True
                sql = "Update Setup_Origin set Origin=@Origin where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Origin", T_ORIGIN.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            confirmed = False
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

        ' The grid still holds the old name here because load_grid has not run yet. Inventory is
        ' changed only when the name actually differs; for example, renaming "A" to "B" moves
        ' every Inventory row with Origin "A" to "B".
        If confirmed AndAlso T_ORIGIN.Text <> DG.Item("Origin", DG.SelectedRows(0).Index).Value.ToString Then
            sql = "Update Inventory set Origin=@Origin
            where Origin= @OldOrigin"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Origin", T_ORIGIN.Text)
            cmd.Parameters.AddWithValue("@OldOrigin", DG.Item("Origin", DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        'Delete entry
        Try
            Dim msg, style, title, Response
            msg = "Are you sure you want to Delete the Origin Entry ?"     ' Define message.
            style = vbYesNo + vbCritical + vbDefaultButton2        ' Define buttons.
            title = "Confirm Delete !"    ' Define title.
            Response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
            If Response = vbYes Then    ' User chose Yes.
                ' Soft delete: the row is kept and only flagged, with the time and the upper-cased
                ' login user recorded.
                sql = " Update Setup_Origin set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User= @DeleteUser  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now()))
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Lists active origins in ID order into DG, replacing its data source each time, then resets
    ''' the text box.
    ''' </summary>
    Sub load_grid()
        'load grid
        sql = " select ID, Origin as [Origin] FROM Setup_Origin where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' The grid column at index 1 is hidden after binding.
        DG.Columns.Item(1).Visible = False

        T_ORIGIN.Clear()
        T_ORIGIN.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        'select 
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_ORIGIN.Text = DG.Item("Origin", DG.SelectedRows(0).Index).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Swallows character code 39, the apostrophe, so it can never be typed into T_ORIGIN.
    ''' </summary>
    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ORIGIN.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub


End Class
