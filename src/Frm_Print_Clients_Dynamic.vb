' Lists every row of Z_Clients in a Crystal Reports viewer and can export the report as a PDF to a
' fixed reports folder. Load runs the query, loads the layout named by the Clients column of the
' first report-settings row and binds the view to the whole report. The export button reuses that
' loaded report and then opens the folder. The report is closed when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO


Public Class Frm_Print_Clients_Dynamic
    Dim objDataView As DataView
    Dim objXrpFilter As ReportDocument = New ReportDocument()
    Public receiver As String


    Private Sub Frm_Print_Clients_Dynamic_Load(sender As Object, e As EventArgs) Handles Me.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        Dim con As SqlClient.SqlConnection
        con = New SqlConnection
        ' Like the certificate form, this reads the first appSettings entry by position.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da, da2 As SqlDataAdapter
        da = New SqlDataAdapter
        da2 = New SqlDataAdapter

        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con

        ' Has no filter, so the report covers all clients.
        da.SelectCommand.CommandText = "select * from Z_Clients "
        Dim objDS As DataSet3 = New DataSet3
        da.Fill(objDS, "Z_Clients")
        objDataView = New DataView(objDS.Tables("Z_Clients"))

        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Clients"))
        ' Binds the view at report level rather than to a single report table.
        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' The report is released without a check because it is created together with the form.
    ''' </summary>
    Private Sub Frm_Print_Clients_Dynamic_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Report()
        System.Diagnostics.Process.Start("C:\Backoffice\Reports\")
    End Sub

    ''' <summary>
    ''' Creates the fixed folder if needed, names the file from the operation day and the clock, and
    ''' exports the loaded report through its export options.
    ''' </summary>
    Sub Export_Report()
        Dim dir_path As String
        dir_path = "C:\Backoffice\Reports\"
        If Not Directory.Exists(dir_path) Then
            Directory.CreateDirectory(dir_path)
        End If
        Dim date_ As String
        ' The date comes from the operation day and the time from the clock, so each export gets its
        ' own file name. This runs outside the Try, so a value CDate cannot convert raises out of
        ' the click handler.
        date_ = CDate(Frm_Main.Operation_Day).ToString("yyyyMMdd") & DateTime.Now.ToString("HHmmssfff")
        ' The result is Clients_ followed by 17 digits: 8 for the day and 9 for hours through
        ' milliseconds.
        dir_path = "C:\Backoffice\Reports\Clients_" + date_ + ".pdf"

        Try

            Dim CrDiskFileDestinationOptions As New DiskFileDestinationOptions()
            Dim CrFormatTypeOptions As New PdfRtfWordFormatOptions()
            Dim CrExportOptions As ExportOptions
            CrDiskFileDestinationOptions.DiskFileName = dir_path
            ' This refers to the report's own ExportOptions object, so the settings below apply
            ' when Export is called.
            CrExportOptions = objXrpFilter.ExportOptions

            With CrExportOptions

                .ExportDestinationType = ExportDestinationType.DiskFile

                .ExportFormatType = ExportFormatType.PortableDocFormat

                .DestinationOptions = CrDiskFileDestinationOptions

                .FormatOptions = CrFormatTypeOptions

            End With
            objXrpFilter.Export()

        Catch ex As Exception

            ' Any export failure is shown in full instead of propagating, so Button1_Click still
            ' goes on to open the folder.
            LocalizedMsgBox(ex.ToString)
        End Try

    End Sub
End Class
