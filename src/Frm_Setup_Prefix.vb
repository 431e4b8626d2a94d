' Maintains the list of values in the Setup_Prefix table through a grid and one text box. Loading
' the form applies language and layout settings, builds the connection and fills the grid. Adding
' checks for an empty or duplicate prefix before inserting. Clicking a row copies its prefix into
' the text box and reveals Update and Delete, which act on that row's stored prefix. Every handler
' shares the sql, con, cmd and adp fields and opens and closes con around each command, so the
' connection is expected to be closed between calls.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Prefix
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Prefix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, so the order of entries in the
        ' config file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        load_grid()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the table sorted by prefix, then empties and focuses the text box, so
    ''' each add, update or delete leaves the input ready for a new entry.
    ''' </summary>
    Sub load_grid()

        sql = " select Prefix as [Prefix] FROM Setup_Prefix order by Prefix ASC "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Prefix.Clear()
        T_Prefix.Focus()




    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try


            If T_Prefix.Text = "" Then


                Cls_Other_Functions.LocalizedMsgBox("Prefix can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub

            End If


            ' Counts existing rows with the typed prefix; if "AB" is already stored once, the
            ' result is 1.
            sql = " select count(ID)FROM Setup_Prefix where Prefix=@Prefix "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", T_Prefix.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt

            ' The count is read back as text from the first cell of DG1, so any value other than
            ' "0" blocks the insert.
            Dim count As String = DG1(0, 0).Value.ToString()

            If count <> "0" Then


                Cls_Other_Functions.LocalizedMsgBox("Prefix Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub

            End If


            sql = "insert into Setup_Prefix (Prefix) values (@Prefix)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Prefix", T_Prefix.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")

            load_grid()

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Also closes the connection when an exception is thrown between Open and Close;
            ' closing an already closed SqlConnection does nothing.
            con.Close()
        End Try

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try

            Dim i As Object
            ' DefaultButton2 makes No the default answer, so pressing Enter declines the update.
            i = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Prefix Entry ?", MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If i = vbYes Then


                If T_Prefix.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Prefix can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Excluding the old value lets a row keep its own name: renaming "AB" to "AB"
                ' counts 0 and proceeds, while renaming it to an existing "CD" counts 1 and stops.
                cmd = New SqlCommand("select count(ID) FROM Setup_Prefix where Prefix=@NewPrefix and Prefix<>@OldPrefix", con)
                cmd.Parameters.AddWithValue("@NewPrefix", T_Prefix.Text)
                ' The old prefix comes from the selected grid row, not the text box, because the
                ' text box now holds the new value.
                cmd.Parameters.AddWithValue("@OldPrefix", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                Dim count As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If count > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Prefix Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Renames every row whose prefix matches the old value.
                sql = "Update Setup_Prefix set Prefix=@NewPrefix where Prefix=@OldPrefix"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewPrefix", T_Prefix.Text)
                cmd.Parameters.AddWithValue("@OldPrefix", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

        ' Runs whether the update succeeded, failed or was declined (not when a name check stops it);
        ' the buttons stay hidden until a row is clicked again.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Try

            Dim i As Object
            i = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Prefix Entry ?", MsgBoxStyle.Critical + vbYesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            If i = vbYes Then


                ' Removes every row whose prefix matches the selected row's value.
                sql = " Delete Setup_Prefix  where Prefix=@Prefix"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Me.Close()

    End Sub

    Private Sub T_Prefix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Prefix.KeyPress


        ' Character code 39 is the apostrophe; marking the key handled keeps it from being typed
        ' into the prefix box.
        If Asc(e.KeyChar) = 39 Then

            e.Handled = True

        Else
            e.Handled = False

        End If

    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick


        ' Clicks on the grid's last row are ignored: with four rows, index 3 leaves the buttons
        ' hidden and the text box unchanged.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True

            T_Prefix.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString

        End If

    End Sub
End Class
