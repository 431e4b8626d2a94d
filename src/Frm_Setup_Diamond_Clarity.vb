' Maintains the Setup_Diamond_Clarity table of clarity names through one form: the grid lists
' them, the text box takes a new or edited name, and buttons add, rename or delete. The connection
' is built on load and opened and closed around each command, while the sql, cmd and adp fields
' are overwritten by whichever handler runs. Save, update and delete all end by reloading the grid
' through load_grid, which also clears the text box. Update and Delete act on the row picked in
' the grid, so the cell click handler must run first to reveal their buttons.
Imports System.Configuration

Public Class Frm_Setup_Diamond_Clarity
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Adds the typed name only when a count query finds no row with the same value; any exception
    ''' from either command shows the failure message, and Finally closes the connection.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            If T_Clarity.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Clarity can not be Empty", vbInformation, "")
                Exit Sub
            End If

            sql = " select count(ID)FROM Setup_Diamond_Clarity where Diamond_Clarity=@Clarity "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Clarity", T_Clarity.Text.ToString)
            Dim dt1 As New DataTable
            adp = New SqlClient.SqlDataAdapter(cmd)
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG1.DataSource = dt1
            Dim vSupplier As String
            ' The count comes back as a one-cell table bound to DG1, and its first cell is read as
            ' text, for example "0" when the name is new.
            vSupplier = DG1(0, 0).Value.ToString

            ' Any count other than 0 is treated as a duplicate.
            If vSupplier <> "0" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Clarity Already Exists!", vbInformation, "")
                Exit Sub
            End If

            sql = "insert into Setup_Diamond_Clarity (Diamond_Clarity) values (@Clarity)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Clarity", T_Clarity.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Call Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")

            ' Reloading also clears the text box, so a second click with nothing typed is stopped
            ' by the empty check.
            Call load_grid()


        Catch
            Call Cls_Other_Functions.LocalizedMsgBox("Entry could not be Saved", vbCritical, "")
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub Frm_Setup_Diamond_Clarity_Load(sender As Object, e As EventArgs) Handles Me.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlClient.SqlConnection

        ' AppSettings.Get(0) takes the first appSettings entry by position, so the connection
        ' string has to be listed first.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Call load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Clarity.Text = "" Then
                Call Cls_Other_Functions.LocalizedMsgBox("Clarity can not be Empty", vbInformation, "")
                Exit Sub
            End If
            Dim result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Clarity Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Update !")
            If result = MsgBoxResult.Yes Then
                ' Excluding the old name lets a row be saved unchanged: renaming VS1 to VS1 counts
                ' 0 and passes, while renaming VS1 to an existing VS2 counts 1 and stops.
                cmd = New SqlClient.SqlCommand(" select count(ID)FROM Setup_Diamond_Clarity where Diamond_Clarity=@NewClarity and Diamond_Clarity<>@OldClarity ", con)
                cmd.Parameters.AddWithValue("@NewClarity", T_Clarity.Text)
                ' The old name is read from column 1 of the selected grid row, the same cell the
                ' click handler copied into the text box.
                cmd.Parameters.AddWithValue("@OldClarity", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim vCount As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If vCount > 0 Then
                    Call Cls_Other_Functions.LocalizedMsgBox("Clarity Already Exists!", vbInformation, "")
                    Exit Sub
                End If
                ' The WHERE matches by name rather than ID, so every row holding the old name is
                ' renamed.
                sql = "Update Setup_Diamond_Clarity set Diamond_Clarity=@NewClarity where Diamond_Clarity= @OldClarity"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewClarity", T_Clarity.Text)
                cmd.Parameters.AddWithValue("@OldClarity", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            Call Cls_Other_Functions.LocalizedMsgBox("Clarity could not be Updated", vbCritical, "")
        Finally
            con.Close()
        End Try
        ' Unless a check above refused the name, this runs even after "No" or an error. It clears
        ' the text box, and the buttons are hidden until a row is picked again.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes by the name in column 1 of the selected row; as with Update, the grid is reloaded
    ''' and the buttons hidden whether the user answered Yes or No.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Clarity Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Delete !")
            If result = MsgBoxResult.Yes Then
                ' Matching by name removes every row with that clarity, not a single ID.
                sql = " Delete Setup_Diamond_Clarity  where Diamond_Clarity= @Clarity"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Clarity", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            Call Cls_Other_Functions.LocalizedMsgBox("Clarity could not be Deleted", vbCritical, "")
        Finally
            con.Close()
        End Try
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Sub load_grid()
        ' The alias gives the grid column the heading Clarity, and sorting by name keeps the list
        ' in alphabetical order after each reload.
        sql = " select Diamond_Clarity as [Clarity] FROM Setup_Diamond_Clarity order by Diamond_Clarity ASC "
        cmd = New SqlClient.SqlCommand(sql, con)
        Dim dt As New DataTable
        adp = New SqlClient.SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Clearing and focusing here readies the box for the next entry after every save, update
        ' or delete.
        T_Clarity.Clear()
        T_Clarity.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Clarity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Clarity.KeyPress
        ' Character code 39 is the single quote; marking it handled keeps it out of the box, while
        ' every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks that select the grid's last row are ignored; otherwise the buttons appear and the
        ' selected name fills the text box, which Update and Delete later read again as the old
        ' name.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Clarity.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
