' Shows every Z_Expenses row in the CR_Expenses report and can export that report to PDF and mail
' it to each address in email_library. Send_Email exports the same report instance that Load
' bound, so it relies on Load having run first. It then reads the addresses, sends one message per
' address and closes the form. Closing the form triggers FormClosed, which detaches and disposes
' the report.
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.Configuration

Public Class Frm_Print_Expenses
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Expenses = New CR_Expenses
    Dim con As SqlConnection
    Public receiver As String
    Public frm As String
    Dim sql As String
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Print_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' This local adp hides the field of the same name inside Load, and Send_Email uses the
        ' field.
        Dim adp = New SqlClient.SqlDataAdapter
        Dim adp_pay = New SqlClient.SqlDataAdapter

        adp.SelectCommand = New SqlClient.SqlCommand
        With adp.SelectCommand
            .Connection = con

            ' There is no filter, so the report covers the whole table.
            .CommandText = "select * from Z_Expenses "

        End With

        Dim ds As New DataSet2
        adp.Fill(ds, "Z_Expenses")

        objDataView = New DataView(ds.Tables("Z_Expenses"))

        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()


    End Sub

    Sub Send_Email()
        ''create directory if not exists
        Dim directory As String = "C:\Backoffice\Expenses_Report\"
        If IO.Directory.Exists(directory) = False Then
            IO.Directory.CreateDirectory(directory)
        End If

        ''start export
        Dim inv_date As String
        ' The date comes from Operation_Day and the time from the clock, so each export gets its own file.
        inv_date = CDate(Frm_Main.Operation_Day).ToString("yyyyMMdd") & DateTime.Now.ToString("HHmmssfff")
        ' CDate runs outside the Try below, so an Operation_Day it cannot parse throws out of
        ' Send_Email. The name is Exp_ plus 8 date digits and 9 time digits with milliseconds.
        Dim invoice_name As String = "C:\Backoffice\Expenses_Report\Exp_" + inv_date + ".pdf"
        Try
            Dim CrExportOptions As ExportOptions
            Dim CrDiskFileDestinationOptions As New _
            CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()

            CrDiskFileDestinationOptions.DiskFileName = invoice_name

            ' The options object belongs to objXrpFilter, so these settings stay on the report
            ' after the export.
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With


            ' Export writes the report using the data source bound in Load.
            objXrpFilter.Export()

        Catch ex As Exception
            ' An export failure is shown to the user and nothing is mailed.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString())
            Exit Sub


        End Try
        Dim Subject As String = Frm_Main.Sender_ID + " - Expenses Report"

        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim adp_table As New DataTable
        ' The connection is opened by hand for the commands below, and Finally closes it even if
        ' they throw.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(adp_table)
        Finally
            con.Close()
        End Try

        ' A failure for one address is shown to the user and sending continues with the next.
        For Each r As DataRow In adp_table.Rows
            Try
                ' The first column of each row is passed as the recipient, and the subject begins
                ' with Frm_Main.Sender_ID.
                C_Send_Email.Fn_Send_Email("1", Subject, "", invoice_name, r(0).ToString())
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString())
            End Try
        Next
        ' With no rows no mail is sent and the user is told, but the form still closes.
        If adp_table.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("No email address found.")
        End If
        Me.Close()
    End Sub

    Private Sub Frm_Print_Expenses_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it holds no reference to the report when it is disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
