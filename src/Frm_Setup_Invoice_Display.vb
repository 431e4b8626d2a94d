' Lets the user view and edit the invoice display settings: a logo file path and three text lines
' held in the Display table. Loading fills the text boxes from the table, browsing replaces only
' the path text, and saving writes all four boxes back before closing.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Invoice_Display
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim OpenFileDialog1 As New OpenFileDialog
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the connection from the first appSettings entry and keeps it in the field, so the
    ''' save handler depends on this having run first.
    ''' </summary>
    Private Sub Frm_Setup_Invoice_Display_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        sql = " Select Logo_Small, Line1,Line2,Line3 from Display "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try

        ' Only the first row is read, and an empty Display table makes Rows(0) throw.
        T_Directory.Text = DT.Rows(0).ItemArray(0).ToString
        T_Line1.Text = DT.Rows(0).ItemArray(1).ToString
        T_Line2.Text = DT.Rows(0).ItemArray(2).ToString
        T_Line3.Text = DT.Rows(0).ItemArray(3).ToString
    End Sub

    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If

        ' Only the chosen path is kept, not the image itself, and saving stores this text in
        ' Logo_Small.
        T_Directory.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' With no WHERE clause, every Display row receives the same four values.
        sql = " update Display set Logo_Small=@Logo_Small, Line1=@Line1 , Line2=@Line2 , Line3=@Line3 "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Logo_Small", T_Directory.Text)
        cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
        cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
        cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        Me.Close()

    End Sub
End Class
