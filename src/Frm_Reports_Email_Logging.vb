' Shows the logged e-mails whose Entry_Date falls in a chosen period, with their Employee and
' Status columns, bound straight to the grid. Load only prepares the connection.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The e-mails the program sent (C_Send_Email logs each one in Email_Logging).
''' </summary>
Public Class Frm_Reports_Email_Logging
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Email_Logging_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Rows come back in ID order rather than by Entry_Date. To is stretched to 23:59:59 so the
        ' last chosen day counts whole.
        sql = "select Entry_Date, Email_To, Subject, Body, Employee, Status from Email_Logging
                where Entry_Date between @From and @To order by ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
