' Shows the polish order report in a viewer and can save it as a timestamped PDF. Load reads the
' polish rows joined with Display, loads the report file from the folder in the first row of
' Frm_Main.ds_CrystalReports, and binds the rows to it. Button1 calls Export_Report, which writes
' the bound report to Frm_Main.Invoice_Directory, and then opens that folder. The report document
' is closed and disposed when the form closes.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource.ExportDirector
Public Class Frm_Print_Plish
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Dim con As SqlConnection
    Public receiver As String
    Dim file_name_dir As String
    Public O_ID As String

    Private Sub Frm_Print_Plish_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim cmd As New SqlDataAdapter
        Dim adp As New SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        ' The comma join has no condition, so every Z_Polish row pairs with every Display row;
        ' with one Display row, four polish rows give four report rows.
        cmd.SelectCommand().CommandText = "select * from Z_Polish,Display "

        Dim ds As New DataSet3
        cmd.Fill(ds, "Polish")

        objDataView = New DataView(ds.Tables("Polish"))
        ' Rows(0) needs at least one row in ds_CrystalReports, and its Location value is placed
        ' directly in front of the file name.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Polish_Order_A4.rpt")
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Sub Export_Report()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' For O_ID 15 the name becomes Order_15_ plus a 14-digit timestamp down to the second and
        ' .pdf. Invoice_Directory must end with a separator because the name is appended directly.
        file_name_dir += "Order_" + O_ID + "_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        Try
            Dim CrExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim CrDiskFileDestinationOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
            Dim CrFormatTypeOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions

            With CrDiskFileDestinationOptions
                .DiskFileName = file_name_dir
            End With

            ' Export reads the destination and format from the report's ExportOptions, so these
            ' must be set before the call.
            CrExportOptions = objXrpFilter.ExportOptions
            With CrExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = CrDiskFileDestinationOptions
                .FormatOptions = CrFormatTypeOptions
            End With

            objXrpFilter.Export()
        Catch ex As Exception
            ' Errors are shown and not rethrown, so Button1 still opens the folder after a failed
            ' export.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_Report()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Plish_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub


End Class
