Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Maintains the Setup_Employee list. Rows are soft-deleted with Delete_Flag '1', and every query
''' here shows only rows with Delete_Flag '0'.
''' </summary>
Public Class Frm_Setup_Settings_Employees

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Accounts_Employees_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Switch language based on Main's Default_Language setting
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ' Apply layout configuration from Main
        ControlCustomizer.LayoutConfigFromMain(Me)

        ' Apply hover translations
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is whatever entry comes first in appSettings, so reordering the
        ' config file changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Try block for executing Add Employee operation
        Try

            ' If employee name is empty show error
            If T_Employee.Text = "" Then
                ' Only an exactly empty box is refused.
                Cls_Other_Functions.LocalizedMsgBox("Employee can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
            End If

            ' Check if employee already exists in database
            sql = " select count(ID)FROM Setup_Employee where Employee=@Employee and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", T_Employee.Text.ToString())
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt

            ' Get count result from query
            Dim x As String
            ' The hidden DG1 grid carries the single count value, and a name that is already live
            ' gives a count other than "0".
            x = DG1(0, 0).Value.ToString

            ' If employee already exists show error and exit
            If x <> "0" Then
                Cls_Other_Functions.LocalizedMsgBox("Employee Already Exists!", MsgBoxStyle.Information, "") : Exit Sub
            End If

            ' Insert new employee record into database
            sql = "insert into Setup_Employee (Employee,Delete_Flag) values (@Employee,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Entry successfully Saved", MsgBoxStyle.Information, "")
            load_grid()

            ' Report any errors and always close the connection
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        ' Try block for executing Update Employee operation
        Try

            ' If employee name is empty show error
            If T_Employee.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Employee can not be Empty", MsgBoxStyle.Information, "") : Exit Sub
            End If

            ' Check if another live employee already has this name
            cmd = New SqlCommand(" select count(ID)FROM Setup_Employee where Employee=@Employee and delete_flag='0' and ID<>@ID ", con)
            cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            Dim n As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If n > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Employee Already Exists!", MsgBoxStyle.Information, "") : Exit Sub
            End If

            ' Confirm update operation with user
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Update the Employee Entry ?", 276, "Confirm Update !") = vbYes Then
                ' Style 276 is 256 + 16 + 4: Yes/No buttons, a critical icon, and No as the
                ' default button.
                sql = "Update Setup_Employee set Employee=@Employee where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Employee", T_Employee.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Report any errors and always close the connection
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

        ' Reload grid with updated data
        load_grid()

        ' Hide action buttons after update
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        ' Try block for executing Delete Employee operation
        Try

            ' Confirm delete operation with user
            If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Employee Entry ?", 276, "Confirm Delete !") = vbYes Then
                ' This is a soft delete. The row stays in the table and drops out of load_grid
                ' through its Delete_Flag filter.
                sql = " Update Setup_Employee set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User= @DeleteUser  where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' Now is stored as text in the current culture's date format.
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                ' The deleting user is taken from the login form's user box, upper-cased.
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Report any errors and always close the connection
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try

        ' Reload grid with updated data
        load_grid()

        ' Hide action buttons after delete
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' This also clears the textbox, so after an add, update or delete the entry field starts
    ''' empty.
    ''' </summary>
    Sub load_grid()
        ' Retrieve all non-deleted employee records from database
        sql = " select ID, Employee as [Employee] FROM Setup_Employee where delete_Flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 0 is the designer's button column, so the bound ID lands at index 1 and Employee
        ' at index 2. The update, delete and row-click handlers read cells by these positions.
        DG.Columns(1).Visible = False

        ' Clear textbox and set focus
        T_Employee.Clear()
        T_Employee.Focus()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' When a row is selected populate the fields for editing
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then Exit Sub
        ' The last row is the grid's blank new-row placeholder and holds no ID, hence the early
        ' exit above.
        B_Delete.Visible = True
        B_Update.Visible = True

        ' Populate employee name textbox with selected row data
        T_Employee.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Employee.KeyPress
        ' Prevent single quote character as it could cause issues in database queries
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Close the form
        Close()
    End Sub

End Class
