' Maintains the Setup_Type table of type names through one Windows form: load binds the sorted
' names to the grid DG, Button1 adds a name, B_Update renames the picked one and B_Delete removes
' it. All handlers share one SqlConnection field, opening it just before each command and closing
' it after, also in every Catch. Successful changes end in load_grid, which also empties and
' focuses the text box. Clicking a grid cell fills the text box and shows the Update and Delete
' buttons, so those actions expect a picked row.
Imports System.Data
Imports System.Data.SqlClient
Public Class Frm_Setup_Payroll_Type
    Private Sub Frm_Setup_Payroll_Type_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        SyriLix.ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key, so reordering the config file
        ' changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        load_grid()

    End Sub
    Dim sql As String
    ''' <summary>
    ''' Created once on load and reused by every handler; each Catch closes it so the next Open does
    ''' not fail on an already open connection.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Save, update and delete rely on this to reset the text box as well as to refresh the list.
    ''' </summary>
    Public Sub load_grid()
        sql = " select Type as [Type] FROM Setup_Type order by Type ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Type.Clear()
        T_Type.Focus()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", vbInformation, "")
                Exit Sub
            End If
            ' The count is read back through the helper grid DG1: if the name already exists once,
            ' its only cell holds 1 and the save stops.
            sql = " select count(ID)FROM Setup_Type where Type=@Type "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type", T_Type.Text.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            Dim C As String = DG1.Item(0, 0).Value.ToString
            If CInt(C) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", vbInformation, "")
                Exit Sub
            End If
            sql = "insert into Setup_Type (Type) values (@Type)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type", T_Type.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            load_grid()
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            ' A No answer skips the whole block but still falls through to the reload below.
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Type Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Update !") = vbYes Then
                If T_Type.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Type can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                ' Excluding the old name lets an unchanged name pass: with Weekly picked and
                ' Weekly typed, the query counts 0 and the update goes ahead.
                sql = " select count(ID)FROM Setup_Type where Type=@Type and Type<>@OldType "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type", T_Type.Text)
                ' SelectedRows(0) throws when no row is selected, which the Catch reports as a
                ' message.
                cmd.Parameters.AddWithValue("@OldType", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim N As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If N > 0 Then
                    Cls_Other_Functions.LocalizedMsgBox("Type Already Exists!", vbInformation, "")
                    Exit Sub
                End If
                ' Rows are matched by name, not ID, so every row holding the old name is renamed.
                sql = "Update Setup_Type set Type=@Type where Type=@OldType"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type", T_Type.Text)
                cmd.Parameters.AddWithValue("@OldType", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        ' Runs even when the user answers No or the command fails (not when a name check stops the
        ' update). It clears the text box and hides the buttons, so a row must be picked again.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Type Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Delete !") = vbYes Then

                ' Deletes by name, matching every row with the picked name.
                sql = " Delete Setup_Type  where Type=@OldType"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@OldType", DG(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub

    Private Sub T_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type.KeyPress
        ' Character 39 is the apostrophe, which this drops while typing; pasted text does not pass
        ' through this handler.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks while the grid's last row is selected leave the buttons hidden and the text box
        ' untouched.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        ' Update and Delete read the selected row again rather than this text, so changing the
        ' selection afterwards changes their target.
        T_Type.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
    End Sub
End Class
