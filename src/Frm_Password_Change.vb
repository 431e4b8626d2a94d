' Verifies the old password and stores the new one in a single conditional UPDATE. Load only
' builds the connection. Save checks the new and confirmation boxes and encrypts the old and new
' values the same way. The WHERE clause then does the verification, so no row is read first.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Changes the logged-in user's password. Passwords are stored as Security1.encryptString, the
''' form Frm_Login compares at the next login.
''' </summary>
Public Class Frm_Password_Change
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand

    Private Sub Frm_Password_Change_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the connection string has to
        ' stay first in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If T_New_Password.Text = "" Then
            LocalizedMsgBox("Password is mandatory")
            Exit Sub
        ElseIf T_New_Password.Text <> T_Confirm_Password.Text Then
            LocalizedMsgBox("The new password and its confirmation do not match")
            Exit Sub
        End If
        ' The row changes only when the ID, the encrypted old password and an undeleted flag all
        ' match; that match is the old-password check.
        sql = "Update Users set Password=@New where ID=@ID and Password=@Old and Delete_Flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@New", Security1.encryptString(T_New_Password.Text))
        cmd.Parameters.AddWithValue("@Old", Security1.encryptString(T_Old_Password.Text))
        cmd.Parameters.AddWithValue("@ID", Frm_Login.User_ID)
        con.Open()
        ' ExecuteNonQuery returns the number of rows changed. A result of 0 covers a wrong old
        ' password but also an unknown or deleted user, and both get the same message.
        Dim changed As Integer = cmd.ExecuteNonQuery()
        con.Close()
        If changed = 0 Then
            LocalizedMsgBox("Old password is not correct")
            Exit Sub
        End If
        LocalizedMsgBox("Password successfully changed", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
