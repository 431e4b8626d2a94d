' Maintains the item sizes stored in the Setup_Setting_Size table. It lists them in grid DG, adds
' new ones, and renames or deletes the one picked in the grid. Every handler shares the one
' SqlConnection built at load and reuses the sql, cmd and adp fields, opening and closing the
' connection around each command. Picking a row copies its size into T_Size and shows the update
' and delete buttons. After an update or delete, load_grid refreshes the list and those buttons
' are hidden again.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Settings_Item_Size
    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Private Sub Frm_Setup_Size_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so the order
        ' of entries in the config file matters here.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        Call load_grid()
    End Sub

    Sub load_grid()

        ' The other handlers read the chosen size from grid column index 1, not 0.
        sql = " select Item_Size as [SIZE] FROM Setup_Setting_Size order by Item_Size ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG.DataSource = dt1
        ' Clearing the box after every reload means the next Add starts from an empty entry.
        T_Size.Clear()
        T_Size.Focus()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try

            If T_Size.Text = "" Then
                LocalizedMsgBox("Size can not be Empty", MsgBoxStyle.Information, "")
            Else
                'Cheching if entry already there
                sql = " select count(ID)FROM Setup_Setting_Size where Item_Size=@Item_Size "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Item_Size", T_Size.Text.ToString)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                DG1.DataSource = dt1

                Dim a As String
                ' If "XL" is already stored once, a is "1", so the save stops with the exists
                ' message.
                a = DG1.Item(0, 0).Value.ToString

                If a <> "0" Then
                    LocalizedMsgBox("Size Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                sql = "insert into Setup_Setting_Size (Item_Size) values (@Item_Size)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Item_Size", T_Size.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")

                Call load_grid()
            End If

        Catch ex As Exception
            ' Closing here keeps the shared connection from staying open after a failure, since
            ' opening an already open SqlConnection throws on the next command.
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try
            Dim x, y, z, q
            x = "Are you sure you want to Update the Size Entry ?"
            ' 276 is vbYesNo (4) plus vbCritical (16) plus vbDefaultButton2 (256), so the dialog
            ' offers Yes and No with No as the default. Only a Yes answer continues.
            y = 276
            z = "Confirm Update !"

            q = LocalizedMsgBox(x, y, z)

            If q = vbYes Then
                If T_Size.Text = "" Then
                    LocalizedMsgBox("Size can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Excluding the old value stops an unchanged entry from counting as its own
                ' duplicate. Renaming "M" to "M" gives a count of 0 and the update goes ahead.
                cmd = New SqlCommand("select count(ID) FROM Setup_Setting_Size where Item_Size=@New_Size and Item_Size<>@Old_Size", con)
                cmd.Parameters.AddWithValue("@New_Size", T_Size.Text)
                ' This needs a selected grid row. With none, SelectedRows(0) throws and the Catch
                ' shows the message.
                cmd.Parameters.AddWithValue("@Old_Size", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim found As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If found > 0 Then
                    LocalizedMsgBox("Size Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Rows are matched by size text, not ID, so every row holding the old value is
                ' renamed.
                sql = "Update Setup_Setting_Size set Item_Size=@New_Size where Item_Size=@Old_Size"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@New_Size", T_Size.Text)
                cmd.Parameters.AddWithValue("@Old_Size", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' Runs whether the user confirmed or not (not when the empty or duplicate check stops the
        ' update), so the grid and text box are reset and the edit buttons hidden either way.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Try
            Dim x, y, z, q
            x = "Are you sure you want to Delete the Size Entry ?"
            y = 276
            z = "Confirm Delete !"

            q = LocalizedMsgBox(x, y, z)

            If q = vbYes Then
                ' Every row whose size equals the selected value is removed.
                sql = " Delete Setup_Setting_Size  where Item_Size=@Old_Size"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Old_Size", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This reload runs after a Yes, a No or an error alike, resetting the box and hiding the
        ' edit buttons.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Size.KeyPress
        ' Key code 39 is the single quote, which is swallowed so it can never be typed into a
        ' size.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click on the grid's last row is ignored, leaving the buttons hidden and the box
        ' untouched.
        If (DG.SelectedRows(0).Index <> DG.RowCount - 1) Then

            B_Delete.Visible = True
            B_Update.Visible = True

            T_Size.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString

        End If

    End Sub

    Private Sub T_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Size.TextChanged

    End Sub
End Class
