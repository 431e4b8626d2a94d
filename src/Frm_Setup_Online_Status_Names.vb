' Maintains the rows of the Setup_Online_Status table through a Windows Forms screen, where they
' can be listed, added, edited and soft-deleted. On load the form is localized, a connection is
' built from the first application setting, and load_grid fills DG. Clicking a grid row copies its
' values into the inputs and shows the update and delete buttons, which then act on the ID read
' from the selected row. Add and update first count the active rows that have the same Status and
' Option_Name, refuse a duplicate, then write and reload the grid. The database handlers share one
' connection field and open and close it around each statement.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Online_Status_Names
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim A_ID As String

    Private Sub Frm_Setup_Online_Status_Names_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is read by position, so it is whichever entry comes first in
        ' appSettings, not one chosen by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Call load_grid()
    End Sub
    ''' <summary>
    ''' Only rows with delete_flag '0' are listed, so soft-deleted rows drop out of the grid while
    ''' staying in the table.
    ''' </summary>
    Public Sub load_grid()
        sql = " select ID,Status,Status_Position,Option_Name
            FROM  Setup_Online_Status where delete_flag='0' Order by Option_Name asc "

        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The handlers read the ID from cell 1 and the three values from cells 2 to 4, one higher
        ' than the query's column order, so the grid holds one column before the query columns;
        ' the ID column is hidden here.
        DG.DataSource = dt
        DG.Columns(1).Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' Checks run in order, and only the first empty field is reported before the handler
            ' stops.
            If T_Status.Text = "" Then
                LocalizedMsgBox("Status is Mandatory", vbInformation, "")
                Exit Sub
            ElseIf T_Status_Position.Text = "" Then
                LocalizedMsgBox("Status Position is Mandatory", vbInformation, "")
                Exit Sub
            ElseIf CB_Option.Text = "" Then
                LocalizedMsgBox("Option is Mandatory", vbInformation, "")
                Exit Sub
            End If

            'checking if exists
            sql = " select count(Status)FROM Setup_Online_Status where Status=@Status 
                    and Option_Name=@Option_Name
                    and delete_flag='0' "

            ' The count covers active rows only, so a soft-deleted row with the same Status and
            ' Option_Name does not block a new entry.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Status", T_Status.Text)
            cmd.Parameters.AddWithValue("@Option_Name", CB_Option.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt15 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt15)
            con.Close()
            DG1.DataSource = dt15
            ' The count query returns one row with one column, so cell (0,0) of DG1 holds it; any
            ' value other than "0" means a duplicate.
            Dim Existing_Count As String = DG1(0, 0).Value.ToString
            If Existing_Count <> "0" Then
                LocalizedMsgBox("Status Already Exists for this Option_Name!", vbInformation, "")
                Exit Sub
            End If

            'Inserting New Value
            sql = "insert into Setup_Online_Status (Status,Status_Position,Option_Name,Delete_Flag)
                    values (@Status,@Status_Position,@Option_Name,'0')"
            ' The row is written with delete_flag '0' so that load_grid shows it straight away.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Status", T_Status.Text)
            cmd.Parameters.AddWithValue("@Status_Position", T_Status_Position.Text)
            cmd.Parameters.AddWithValue("@Option_Name", CB_Option.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            LocalizedMsgBox("Entry successfully Saved", vbInformation, "")
            Call load_grid()
            T_Status.Clear()
            T_Status.Focus()
            T_Status_Position.Clear()
            CB_Option.Text = ""

        Catch ex As Exception
            ' Closing here means the next Open does not throw because of a connection left open by
            ' the failed statement.
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Try
            Dim Answer As Object
            ' vbDefaultButton2 makes No the default, so pressing Enter does not confirm the
            ' update.
            Answer = LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Update !")
            If Answer = MsgBoxResult.Yes Then

                If T_Status.Text = "" Then
                    LocalizedMsgBox("Status is Mandatory", vbInformation, "")
                ElseIf T_Status_Position.Text = "" Then
                    LocalizedMsgBox("Status Position is Mandatory", vbInformation, "")
                ElseIf CB_Option.Text = "" Then
                    LocalizedMsgBox("Option is Mandatory", vbInformation, "")
                Else
                    ' Excluding the row's own ID lets a row be saved without changing its Status.
                    ' For example, when row 7 is edited and keeps its Status, the count skips row
                    ' 7 and returns 0.
                    cmd = New SqlCommand(" select count(Status) FROM Setup_Online_Status where Status=@Status and Option_Name=@Option_Name and delete_flag='0' and ID<>@ID ", con)
                    cmd.Parameters.AddWithValue("@Status", T_Status.Text)
                    cmd.Parameters.AddWithValue("@Option_Name", CB_Option.Text)
                    ' SelectedRows(0) needs a selected grid row; if none is selected, the
                    ' exception goes to the Catch and its message is shown.
                    cmd.Parameters.AddWithValue("@ID", DG.Rows(DG.SelectedRows(0).Index).Cells(1).Value.ToString)
                    con.Open()
                    Dim n As Integer = CInt(cmd.ExecuteScalar())
                    con.Close()
                    If n > 0 Then
                        LocalizedMsgBox("Status Already Exists for this Option_Name!", vbInformation, "")
                        Exit Sub
                    End If
                    sql = "Update Setup_Online_Status
                set Status=@Status ,Status_Position =@Status_Position,
                    Option_Name=@Option_Name where ID= @ID"

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Status", T_Status.Text)
                    cmd.Parameters.AddWithValue("@Status_Position", T_Status_Position.Text)
                    cmd.Parameters.AddWithValue("@Option_Name", CB_Option.Text)
                    cmd.Parameters.AddWithValue("@ID", DG.Rows(DG.SelectedRows(0).Index).Cells(1).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' This reset also runs after a validation message, so the inputs are cleared and
                ' the buttons are hidden even when nothing was saved.
                Call load_grid()
                T_Status.Clear()
                T_Status_Position.Clear()
                T_Status.Focus()
                CB_Option.Text = ""
                B_Delete.Visible = False
                B_Update.Visible = False
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try

            Dim Answer As Object = LocalizedMsgBox("Are you sure you want to Delete the Selected Entry ?", vbCritical + vbYesNo + vbDefaultButton2, "Confirm Delete !")
            If Answer = MsgBoxResult.Yes Then
                ' The row is flagged rather than removed. The date is stored as the text of Now in
                ' the current culture's format, and the user is the login form's user name in
                ' upper case.
                sql = " Update Setup_Online_Status set delete_flag='1',delete_date=@delete_date,delete_user =@delete_user  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Rows(DG.SelectedRows(0).Index).Cells(1).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            LocalizedMsgBox(ex.Message, vbCritical, "")
        End Try

        ' These steps sit outside the Try, so the grid reloads and the form resets whether the
        ' user confirmed, cancelled or hit an error.
        Call load_grid()
        T_Status.Clear()
        T_Status_Position.Clear()
        T_Status.Focus()
        CB_Option.Text = ""
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Credit_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Status.KeyPress
        ' Character code 39 is the apostrophe, which cannot be typed into Status.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True 'disable if ask'
        Else
            e.Handled = False 'enable if not '
        End If
    End Sub


    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click on the last grid row is ignored, because when a grid allows adding rows that row
        ' is the empty new-row line.
        If DG.SelectedRows(0).Index = (DG.RowCount - 1) Then
            Exit Sub
        End If

        Try

            B_Delete.Visible = True
            B_Update.Visible = True

            ' Cells 2, 3 and 4 hold Status, Status_Position and Option_Name, matching the column
            ' layout set up in load_grid.
            T_Status.Text = DG.Rows(DG.SelectedRows(0).Index).Cells(2).Value.ToString
            T_Status_Position.Text = DG.Rows(DG.SelectedRows(0).Index).Cells(3).Value.ToString
            CB_Option.Text = DG.Rows(DG.SelectedRows(0).Index).Cells(4).Value.ToString

        Catch ex As Exception
        End Try

    End Sub

    Private Sub T_Rate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Status_Position.KeyPress
        ' Accepts digits, backspace (8) and the period (46), and rejects every other key.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                ' Only one period is allowed. For example, with "12." already typed, another "."
                ' is rejected, while a digit is still accepted.
                If T_Status_Position.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
