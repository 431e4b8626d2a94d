' Loads one operation day's end-of-day summary status rows into a Crystal report shown in the
' viewer, exports that report to a timestamped PDF in a fixed local folder, and mails the file to
' every address in the email library table. The load handler creates the shared connection and
' binds the report's data before calling the mailer, which reuses both. The mailer therefore must
' not run before loading. Closing the form detaches the report from the viewer and releases it.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Daily_Summary

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private objDataView As DataView
    ''' <summary>
    ''' One report instance is shared by loading, export and the close handler, and export uses
    ''' whatever data loading bound to it.
    ''' </summary>
    Private objXrpFilter As New CR_End_Day_Summary
    ''' <summary>
    ''' Loading also exports and mails the report and then closes the form, so opening it is enough
    ''' to send the daily summary. If the export fails, nothing is mailed and the form stays open
    ''' showing the report.
    ''' </summary>
    Private Sub Frm_Print_Daily_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlConnection()
        ' The connection string is taken by position as the first appSettings entry, so reordering
        ' the config file changes the database used.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim daMasterData As New SqlDataAdapter
        Dim sql As New SqlDataAdapter
        daMasterData.SelectCommand = New SqlClient.SqlCommand
        daMasterData.SelectCommand.Connection = con

        daMasterData.SelectCommand.CommandText = "select * from End_Day_Summary_Status
                    where Operation_Day=@Operation_Day "
        ' Only rows for the main form's current operation day are loaded, and the day is passed as
        ' a query parameter.
        daMasterData.SelectCommand.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day)
        Dim xtrasmalldataset = New DataSet3
        ' Rows that break the typed dataset's keys or null rules are still loaded instead of
        ' making Fill throw.
        xtrasmalldataset.EnforceConstraints = False
        daMasterData.Fill(xtrasmalldataset, "End_Day_Summary_Status")
        objDataView = New DataView(xtrasmalldataset.Tables("End_Day_Summary_Status"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        Send_Email()
    End Sub
    Sub Send_Email()
        Dim destinationDir As String = "C:\Backoffice\End_Day_Summary_Report\"
        If Not System.IO.Directory.Exists(destinationDir) Then System.IO.Directory.CreateDirectory(destinationDir)
        Dim file_name_date As String = Now.ToString("yyyyMMddHHmmss")
        ' The variable now holds the full PDF path, which is also the mail attachment. The name is
        ' END_DAY_ followed by 14 digits from year down to second, so two exports in the same
        ' second share one path.
        destinationDir = "C:\Backoffice\End_Day_Summary_Report\END_DAY_" & file_name_date & ".pdf"
        Try
            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            CrDiskFileDestinationOptions.DiskFileName = destinationDir
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            Exit Sub
        End Try
        Dim subject As String = Frm_Main.Business_Name & " - End Day Summary Report"


        ' Every row of the email library is a recipient, and only the first column of each row is
        ' read below.
        sql = "Select Email from email_library "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        Dim i As Integer = 0
        ' An empty mailing list sends nothing; a failed send is reported and the remaining
        ' addresses are still tried.
        Do While i < dt.Rows.Count
            Try
                C_Send_Email.Fn_Send_Email("1", subject, "", destinationDir, dt.Rows(i).ItemArray(0).ToString)
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
            End Try
            i += 1
        Loop

        Me.Close()
    End Sub

    Private Sub Frm_Print_Daily_Summary_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared first so it no longer references the report when the report is
        ' closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
