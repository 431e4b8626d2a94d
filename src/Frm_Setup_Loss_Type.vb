' Maintains the Setup_Loss_Type table from one form: the grid DG lists every Loss_Type name, and
' the text box T_Loss_Type supplies the name to add, rename or delete. Clicking a grid row copies
' its name into the text box and shows the update and delete buttons, which both hide again after
' either action. Every handler reuses the shared connection con, opening it just around each
' command and closing it right after, and each action ends with load_grid, which refreshes the
' grid and empties the text box. The Load handler must run first, because it is where con is
' created.
Imports System.Data.SqlClient

Public Class Frm_Setup_Loss_Type
    ''' <summary>
    ''' sql, cmd and adp are reassigned by every handler before use, so they carry nothing from one
    ''' call to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Each Catch closes this connection, so a command that fails while it is open does not leave
    ''' it open for the next Open call.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'Adding a New Record

        Dim dt As DataTable
        Try
            ' Checked before any database work, so an empty name never reaches the queries.
            If T_Loss_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Loss_Type can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = " select count(ID)FROM Setup_Loss_Type where Loss_Type=@Loss_Type "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Loss_Type", T_Loss_Type.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' The single count row is bound to DG1 and read back from its first cell as text; an
            ' existing "Fire" gives "1" and stops the insert, and a new name gives "0".
            adp.Fill(dt)
            con.Close()

            DG1.DataSource = dt
            Dim ItemExists As String = DG1(0, 0).Value.ToString()
            If ItemExists <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Loss_Type Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "insert into Setup_Loss_Type (Loss_Type) values (@Loss_Type)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Loss_Type", T_Loss_Type.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            ' Refreshing also clears the text box, ready for the next entry.
            load_grid()


        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub Frm_Setup_Loss_Type_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Apply selected language
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Apply layout from config
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply translated hover texts for specific controls
        Cls_Other_Functions.ApplyHoverTranslations(Me)


        con = New SqlConnection()
        ' The connection string is the first entry in appSettings, whatever its key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Load Loss_Type list
        load_grid()


    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try
            Dim msg, style, response, title

            msg = "Are you sure you want to Update the Loss_Type Entry ?"
            style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
            title = "Confirm Update !"
            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

            If response = MsgBoxResult.Yes Then

                ' The empty check runs only after the user has confirmed.
                If T_Loss_Type.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Loss_Type can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Rows holding the old name are excluded, so keeping the selected name unchanged
                ' counts 0 and passes: selected "Fire" with text "Fire" gives 0, while text
                ' "Flood" with a "Flood" row present gives 1 and is rejected.
                sql = " select count(ID)FROM Setup_Loss_Type where Loss_Type=@Loss_Type and Loss_Type<>@OldLoss_Type "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Loss_Type", T_Loss_Type.Text)
                ' The old name comes from the second grid column of the selected row, the same
                ' cell the row click copied into the text box.
                cmd.Parameters.AddWithValue("@OldLoss_Type", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim ItemExists As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If ItemExists <> 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Loss_Type Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Matching is by name, not by ID, so every row holding the old name is renamed.
                sql = "Update Setup_Loss_Type set Loss_Type=@NewLoss_Type where Loss_Type=@OldLoss_Type"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewLoss_Type", T_Loss_Type.Text)
                cmd.Parameters.AddWithValue("@OldLoss_Type", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

        ' Load Loss_Type list
        load_grid()

        ' Both buttons are hidden whether or not the user confirmed, unless the new name was
        ' rejected, so a row must be picked again.
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Try
            Dim msg, style, response, title

            msg = "Are you sure you want to Delete the Loss_Type Entry ?"
            style = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
            title = "Confirm Delete !"
            response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

            If response = MsgBoxResult.Yes Then

                ' Matching is by name, so every row holding the selected name is deleted.
                sql = " Delete Setup_Loss_Type  where Loss_Type=@Loss_Type"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Loss_Type", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")

        End Try

        ' Load Loss_Type list
        load_grid()

        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    ''' <summary>
    ''' Reloads all names in ascending order into DG, then clears and focuses the text box; the add,
    ''' update and delete handlers all call it after their work.
    ''' </summary>
    Sub load_grid()
        Dim dt As DataTable

        ' Load Loss_Type list
        sql = " select Loss_Type as [Loss_Type] FROM Setup_Loss_Type order by Loss_Type ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        'Send Results to Data Grid
        DG.DataSource = dt

        T_Loss_Type.Clear()
        T_Loss_Type.Focus()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    Private Sub T_Loss_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss_Type.KeyPress


        ' Character code 39 is the apostrophe; marking it handled drops the keystroke, so a typed
        ' name cannot contain one.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' The grid's last row is skipped, so clicking it neither shows the buttons nor fills the
        ' text box.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then

            B_Delete.Visible = True
            B_Update.Visible = True

            T_Loss_Type.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString


        End If


    End Sub
End Class
