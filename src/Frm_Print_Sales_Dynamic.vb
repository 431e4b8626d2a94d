' Shows the sales report in a Crystal Reports viewer and can save it as a PDF in a fixed folder or
' mail that PDF to every address in the email_library table. Load binds all sales report rows,
' paired with Display, to the layout named in the CrystalReports settings; if the caller set
' Send_Email_Flag to "True" before showing the form, Load mails at once. Send_Email exports first,
' because the mail attaches the path Export_Report leaves in file_name_dir, and it closes the form
' when done.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_Sales_Dynamic
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument()
    Dim file_name_dir As String
    Public receiver As String
    Public Send_Email_Flag As String
    Public Client_Name As String

    Private Sub Frm_Print_Sales_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        'Language Hover and Dehover
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim adp, z_ID As New SqlDataAdapter

        adp.SelectCommand = New SqlCommand
        adp.SelectCommand.Connection = con

        ' No filter: each sales report row is paired with each Display row.
        adp.SelectCommand.CommandText = "select * from Z_Sales_Report,Display "
        Dim ds4 As New DataSet3
        ' Turning off constraint checks lets the typed DataSet3 take the joined rows even if they
        ' break keys or rules defined on its Z_Sales_Report table.
        ds4.EnforceConstraints = False
        adp.Fill(ds4, "Z_Sales_Report")
        objDataView = New DataView(ds4.Tables("Z_Sales_Report"))
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + Frm_Main.ds_CrystalReports.Rows(0).Item("Sales_Report"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        ' As Frm_Print_Sales_Details: the e-mailed report is mailed once it is bound.
        If Send_Email_Flag = "True" Then
            Send_Email()
        End If
    End Sub

    Private Sub B_Email_Click(sender As Object, e As EventArgs) Handles B_Email.Click
        Send_Email()
    End Sub
    Public Sub Send_Email()
        Export_Report()
        Dim emailsubject = Frm_Main.Business_Name & " - Detailed Sales Report"
        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dataTable2 As DataTable = New DataTable()
        ' The connection is opened here and closed in Finally, so it is not left open if the query
        ' throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable2)
        Finally
            con.Close()
        End Try
        Dim i As Integer = 0
        ' With no rows nothing is sent; a failing send is reported and the rest are still tried.
        Do While i < dataTable2.Rows.Count
            Try
                ' Every address gets the same PDF with an empty body; the address is taken from
                ' the first column of each row.
                C_Send_Email.Fn_Send_Email("1", emailsubject, "", file_name_dir, dataTable2.Rows(i).ItemArray(0).ToString())
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
            i += 1
        Loop
        ' Closing here also ends the form after a manual e-mail click.
        Me.Close()
    End Sub

    Private Sub B_EXPORT_Click(sender As Object, e As EventArgs) Handles B_EXPORT.Click
        Export_Report()
        Process.Start("C:\Backoffice\Sales_Report\")

    End Sub
    Public Sub Export_Report()
        file_name_dir = "C:\Backoffice\Sales_Report\"


        If (Not Directory.Exists(file_name_dir)) Then
            Directory.CreateDirectory(file_name_dir)
        End If

        file_name_dir &= "Sales_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        ' Nothing is caught here, so an export error propagates to Send_Email or to the export
        ' button.
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub

    Private Sub Frm_Print_Sales_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before the report is closed and disposed, so it no longer refers
        ' to the freed document.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
