' Keeps the email_library list of addresses and mobile numbers. Load sets the shared connection
' and fills the grid. Add inserts the trimmed entry and Delete removes by address, and both then
' reload the grid.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The addresses in email_library, to which the end-of-day and other reports are mailed.
''' </summary>
Public Class Frm_Setup_Email_Library
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Email_Library_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_Grid()
    End Sub

    Sub Load_Grid()
        ' Fill opens and closes the connection itself when it is closed, so no Open is needed
        ' here.
        adp = New SqlDataAdapter(New SqlCommand("select Email, Mobile from email_library order by Email asc", con))
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        ' A blank or all-space address is refused. The mobile number may be empty, and an address
        ' already in the list is inserted again.
        If T_Email.Text.Trim = "" Then
            LocalizedMsgBox("Email can not be Empty", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        sql = "insert into email_library (Email, Mobile) values (@Email, @Mobile)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Email", T_Email.Text.Trim)
        cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text.Trim)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        T_Email.Clear()
        T_Mobile.Clear()
        Load_Grid()
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If DG.SelectedRows.Count = 0 Then Exit Sub
        If LocalizedMsgBox("Are you sure you want to delete the Entry ?", 276, "Confirm Delete !") <> vbYes Then Exit Sub
        ' This matches on Email rather than a key, so every row with that address is removed,
        ' duplicates included.
        sql = "delete from email_library where Email=@Email"
        cmd = New SqlCommand(sql, con)
        ' The value is read by column name, so it does not depend on the grid's column order.
        cmd.Parameters.AddWithValue("@Email", DG.SelectedRows(0).Cells("Email").Value.ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
