' Shows a Crystal report of QR data for a client and can save it as a PDF. On load, the form reads
' every row that pairs Z_MO with Display and binds those rows to a report file from the settings
' table's Location folder. The report is shown in the viewer. The single ReportDocument field is
' shared by load, export and close, so an export works only after Load has loaded and bound the
' report. Closing the form detaches the viewer, then closes and disposes the document.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class Frm_Print_Client_QR_Code

    Public I_ID As String
    Public Entry_Date As String

    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Public file_name_dir As String
    Public Email As String
    Public frm As String

    Public InvoiceID As String

    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()
        ' Opens the folder whether or not the export worked, because Export_To_PDF handles its own
        ' errors.
        Process.Start(ConfigurationManager.AppSettings.Get("Invoice_Directory"))
    End Sub
    Public Sub Export_To_PDF()
        Dim Save_Directory As String = ConfigurationManager.AppSettings.Get("Invoice_Directory")
        If Not Directory.Exists(Save_Directory) Then
            Directory.CreateDirectory(Save_Directory)
        End If
        ' The file name is joined straight onto the setting, so the setting must end with a path
        ' separator. The name has one-second resolution, so two exports in the same second target
        ' the same file.
        Save_Directory += "QR" + Now.ToString("yyyyMMddHHmmss") + ".pdf"
        Try
            Dim objRptExportOpt As ExportOptions
            Dim objDskFileDstOpt As New DiskFileDestinationOptions()
            Dim objFrmtOpt As New PdfRtfWordFormatOptions()
            objDskFileDstOpt.DiskFileName = Save_Directory
            With objXrpFilter
                objRptExportOpt = .ExportOptions
                With objRptExportOpt
                    .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    .DestinationOptions = objDskFileDstOpt
                    .FormatOptions = objFrmtOpt
                End With
                .Export()
            End With
        Catch ex As Exception
            ' Any failure during export is shown in full as a message box and is not passed back
            ' to the caller.
            LocalizedMsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Frm_Print_Client_QR_Code_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        TopMost = True

        con = New SqlConnection
        ' Uses the first entry in appSettings as the connection string, so the order of the
        ' settings matters.
        con.ConnectionString = ConfigurationManager.AppSettings(0)
        Dim da As New SqlDataAdapter
        Dim da2 As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Client_QR.rpt")
        ' There is no join condition, so each Z_MO row is returned once for every Display row.
        da.SelectCommand.CommandText = "select * from Z_MO,Display "
        Dim ds As New DataSet3
        ' Fill opens the closed connection itself and closes it again afterwards.
        da.Fill(ds, "Z_MO")
        objDataView = New DataView(ds.Tables("Z_MO"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Client_QR_Code_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before the document is closed so that it does not keep a closed
        ' report.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
