' Previews and exports the buy gold report. Load reads CR_Buy_Gold_Report.rpt from the configured
' report location, fills a typed dataset with the SQL held in
' Frm_Reports_Buy_Gold_Diamond_Report.Sql_Buy_Gold, and binds it to the report shown in the
' viewer. The button calls Export_To_PDF, which writes the same report object to a time-stamped
' PDF in the invoice directory and then opens that directory.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Public Class frm_print_buy_gold_diamond_report

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Public file_name_dir As String
    Public Warehouse, Barcode As String

    Sub Export_To_PDF()

        ' This local variable hides the public file_name_dir field, so the path built below never
        ' reaches the field.
        Dim file_name_dir = Frm_Main.Invoice_Directory

        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If

        ' Invoice_Directory is used as a prefix with no separator added, so it must end with one;
        ' the stamp has second resolution.
        file_name_dir = file_name_dir & "Buy_Gold_Report_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"

        Try

            Dim dest As New CrystalDecisions.Shared.DiskFileDestinationOptions
            dest.DiskFileName = file_name_dir
            Dim objexportoptions As CrystalDecisions.Shared.ExportOptions
            Dim oPDFTypeOpts As New CrystalDecisions.Shared.PdfRtfWordFormatOptions
            objexportoptions = objXrpFilter.ExportOptions
            With objexportoptions
                .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                .DestinationOptions = dest
                .FormatOptions = oPDFTypeOpts
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Export_To_PDF()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub frm_print_buy_gold_diamond_report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)

        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' The report file is loaded before the data is fetched, and SetDataSource below needs this
        ' Load to have succeeded.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0).Item("Location") + "CR_Buy_Gold_Report.rpt")


        Dim da, SDA As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con

        da.SelectCommand.CommandText = Frm_Reports_Buy_Gold_Diamond_Report.Sql_Buy_Gold

        Dim ds As New DataSet3
        ds.Clear()

        da.Fill(ds, "Buy_Gold_Report")

        objDataView = New DataView(ds.Tables("Buy_Gold_Report"))
        objXrpFilter.SetDataSource(objDataView)

        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
