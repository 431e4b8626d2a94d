' Keeps the list of worker names in the Setup_Workers table. The form loads active rows into the
' DG grid and lets the user add a name, or pick a row to rename or soft-delete it. All commands
' share one connection, command and adapter held in fields, and each step opens the connection
' only around its own command. A row counts as active only while Delete_Flag is '0', and every
' query here filters on that flag. Add and rename both refuse a name already used by another
' active row.
Imports System.Configuration
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class Frm_Setup_Manufacturing_Workers
    ''' <summary>
    ''' These fields are shared by every handler, and each handler overwrites sql, cmd and adp
    ''' before running, so no value carries over between clicks.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Manufacturing_Workers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        ' The connection string is the first entry in appSettings, and it must be set before
        ' load_grid, which opens this connection.
        con = New SqlConnection With {
            .ConnectionString = ConfigurationManager.AppSettings.Get(0)
        }
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Worker.Text = "" Then
                LocalizedMsgBox("Worker can not be Empty", vbInformation, "")
                Exit Sub
            End If


            ' Counts active rows with exactly this name; deleted rows are ignored, so a name can
            ' be added again after its row is deleted.
            sql = " select count(ID)FROM Setup_Workers where Worker=@Worker and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Worker", T_Worker.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable

            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            ' The count comes back through the DG1 grid: the first cell of its first row holds the
            ' number as text, and anything other than "0" means a duplicate.
            DG1.DataSource = dt1

            Dim t As String
            t = DG1.Item(0, 0).Value.ToString

            If t <> "0" Then
                LocalizedMsgBox("Worker Already Exists!", vbInformation, "")
                Exit Sub
            End If

            sql = "insert into Setup_Workers (Worker,Delete_Flag) values (@Worker,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Worker", T_Worker.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            load_grid()

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try

            Dim msg As Object = "Are you sure you want to Update the  Entry ?"
            ' 276 is YesNo (4) plus Critical (16) plus DefaultButton2 (256), so No is the default
            ' answer.
            Dim style As Object = 276
            Dim title As Object = "Confirm Update !"
            Dim response As Object
            response = LocalizedMsgBox(CStr(msg), CType(CInt(style), MsgBoxStyle), CStr(title))
            If response = MsgBoxResult.Yes Then    ' User chose Yes.

                If T_Worker.Text = "" Then
                    LocalizedMsgBox("Worker can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                ' Leaving out the selected row's own ID lets the user save a name unchanged, while
                ' a clash with any other active row stops the update.
                sql = "select count(ID) FROM Setup_Workers where Worker=@Worker and delete_Flag='0' and ID<>@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Worker", T_Worker.Text)
                ' Column 1 of the selected row is read as the ID; with no row selected,
                ' SelectedRows(0) throws and the catch shows the message.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim n As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    LocalizedMsgBox("Worker Already Exists!", vbInformation, "")
                    Exit Sub
                End If

                sql = "Update Setup_Workers set Worker=@Worker where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Worker", T_Worker.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        ' This runs whether the user chose Yes or No and even after an error (but not when the name
        ' check stops the update), so the grid reloads
        ' and both buttons hide.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg As Object = "Are you sure you want to Delete the  Entry ?"
            Dim style As Object = 276
            Dim title As Object = "Confirm Delete !"
            Dim response As Object
            response = LocalizedMsgBox(CStr(msg), CType(CInt(style), MsgBoxStyle), CStr(title))
            If response = MsgBoxResult.Yes Then    ' User chose Yes.

                ' The row stays in the table with its flag set to '1', the current time stored as
                ' text and the logged-in user's name upper-cased, so load_grid leaves it out from
                ' then on.
                sql = " Update Setup_Workers Set Delete_Flag='1',Delete_Date=@Delete_Date, Delete_User=@Delete_User  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Sub load_grid()
        ' Only active rows are loaded, lowest ID first; the handlers read ID from grid column 1
        ' and Worker from column 2.
        sql = " select ID,Worker FROM Setup_Workers where Delete_Flag='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' Clearing the box after each reload leaves the form ready for a new name once an add,
        ' update or delete finishes.
        T_Worker.Clear()
        T_Worker.Focus()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row is ignored, so the buttons stay hidden and the box is
        ' unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True

        ' Copies the selected worker's name into the box, which B_Update reads as the new name.
        T_Worker.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        Exit Sub
    End Sub


    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Worker.KeyPress
        ' Character code 39 is the single quote, and marking it handled keeps it out of the worker
        ' name.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Bank_TextChanged(sender As Object, e As EventArgs) Handles T_Worker.TextChanged

    End Sub
End Class
