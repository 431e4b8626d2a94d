' Shows gold purchase details in a Crystal Reports viewer and lets the user export them to PDF. On
' load, the fixed CR_Gold_Purchase_Details.rpt file is loaded from the configured report location.
' It is then bound to rows fetched with the SQL text held by Frm_Dashboard.Sql_Gold_Purchase.
' Export_To_PDF writes that same loaded document, so it needs Load to have run first. Closing the
' form detaches the document from the viewer and releases it.
Imports System.Data.SqlClient
Imports System.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Public Class Frm_Print_Gold_Purchase_Details

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument

    Public file_name_dir As String
    Public Warehouse As String
    Public Barcode As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_To_PDF()
        ' The folder opens even when the export failed, because Export_To_PDF shows its own errors
        ' and returns normally.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub
    Public Sub Export_To_PDF()
        Dim filename As String = Frm_Main.Invoice_Directory
        If Not Directory.Exists(filename) Then
            Directory.CreateDirectory(filename)
        End If
        ' As with the other exports, Invoice_Directory must end in a separator, and the name is
        ' unique only to the second.
        filename = filename + "Gold_Purchases_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"

        Try
            Dim _ExportOptions As CrystalDecisions.Shared.ExportOptions
            Dim pdfdiskfiledestinationoption As New CrystalDecisions.Shared.DiskFileDestinationOptions
            Dim pdfrtfwordformatoptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
            pdfdiskfiledestinationoption.DiskFileName = filename
            ' ExportOptions is the document's own options object, so the settings below are
            ' applied to it and Export() then reads them; the PDF format options keep their
            ' defaults.
            _ExportOptions = objXrpFilter.ExportOptions
            With _ExportOptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = pdfdiskfiledestinationoption
                .FormatOptions = pdfrtfwordformatoptions
            End With
            objXrpFilter.Export()
        Catch ex As Exception

            ' Any export failure is shown to the user with its full exception text instead of
            ' being passed to the caller.
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub Frm_Print_Gold_Purchase_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)

        ' The report is loaded before its data is fetched; it is bound only after the fill below.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Gold_Purchase_Details.rpt")

        Dim cmd As New SqlClient.SqlDataAdapter
        Dim cmdpaument As New SqlClient.SqlDataAdapter

        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        cmd.SelectCommand.CommandText = Frm_Dashboard.Sql_Gold_Purchase

        Dim ds_Invoices As New DataSet3
        ds_Invoices.Clear()
        ' Fill opens and closes the connection itself; the rows go into the DataSet3 table named
        ' Gold_Purchase_Details.
        cmd.Fill(ds_Invoices, "Gold_Purchase_Details")

        objDataView = New DataView(ds_Invoices.Tables("Gold_Purchase_Details"))


        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Gold_Purchase_Details_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first, so it no longer refers to the document that is closed and
        ' disposed next.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
