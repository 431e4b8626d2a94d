' Shows a gold sales report that the caller builds by setting Report_Sql before the form loads.
' Load runs that SQL into a DataView for the main report. It also copies the date range and totals
' as text from the controls on Frm_Reports_Sales into a one-row Gold_Sales_Totals table.
' Export_To_PDF writes the loaded report to a timestamped PDF in the invoice folder, and
' FormClosed releases the report.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Configuration
Public Class Frm_Print_Gold_Sales

    ''' <summary>
    ''' Run exactly as given, and its result fills the Gold_Sales table. The report file expects its
    ''' columns, so the caller must select them.
    ''' </summary>
    Public Report_Sql As String
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection

    Private Sub Frm_Print_Gold_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' As in the purchase form, the first appSettings entry is taken as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Item(0)
        Dim da As New SqlDataAdapter
        Dim da1 As New SqlDataAdapter
        da.SelectCommand = New SqlCommand()

        da.SelectCommand.Connection = con

        Dim ds As New DataSet3

        Dim report_name As String = Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Group_Sales.rpt"
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Gold_Sales.rpt")
        da.SelectCommand.CommandText = Report_Sql
        da.Fill(ds, "Gold_Sales")

        objDataView = New DataView(ds.Tables("Gold_Sales"))

        Dim Date_From As String = Frm_Reports_Sales.DTP_From.Text
        Dim Date_To As String = Frm_Reports_Sales.DTP_TO.Text
        Dim Total_Sales As String = Frm_Reports_Sales.T_Total_Sales.Text
        Dim Total_Costs As String = Frm_Reports_Sales.T_Total_Costs.Text
        Dim Total_Revenue As String = Frm_Reports_Sales.T_Total_Revenue.Text
        Dim Total_Labor As String = Frm_Reports_Sales.T_Total_Labor.Text
        Dim Total_Gold As String = Frm_Reports_Sales.T_Total_Gold.Text

        ' The column names and types must match the report's Gold_Sales_Totals table.
        Dim table As New DataTable
        table.Columns.Add("Date_From", GetType(DateTime))
        table.Columns.Add("Date_To", GetType(DateTime))
        table.Columns.Add("Total_Sales", GetType(Double))
        table.Columns.Add("Total_Cost", GetType(Double))
        table.Columns.Add("Total_Gold", GetType(Double))
        table.Columns.Add("Total_Labor", GetType(Double))
        table.Columns.Add("Total_Revenue", GetType(Double))

        ' Each text value is converted to the column's type. Text that does not parse as a date or
        ' a number makes Rows.Add throw, and nothing in Load catches it. Total_Gold comes before
        ' Total_Labor here to match the column order, not the order of the reads above.
        table.Rows.Add(Date_From, Date_To, Total_Sales, Total_Costs, Total_Gold, Total_Labor, Total_Revenue)
        objXrpFilter.Database.Tables("Gold_Sales_Totals").SetDataSource(table)
        ' The totals table is bound first, then the main data view.
        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub B_Export_PDF_Click(sender As Object, e As EventArgs) Handles B_Export_PDF.Click
        Export_To_PDF()
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    ''' <summary>
    ''' Unlike Export_Pdf in the purchase form, this sets the export options step by step and
    ''' catches failures. The full exception text is shown through LocalizedMsgBox instead of being
    ''' thrown.
    ''' </summary>
    Public Sub Export_To_PDF()
        Dim file_name_dir As String = Frm_Main.Invoice_Directory

        If Not Directory.Exists(file_name_dir) Then

            Directory.CreateDirectory(file_name_dir)
        End If
        ' Invoice_Directory must end with a separator. For example, an export at 14:05:09 gives a
        ' name ending in "Gold_Sales_…140509.pdf".
        file_name_dir = file_name_dir & "Gold_Sales_" & DateAndTime.Now.ToString("yyyyMMddHHmmss") & ".pdf"
        Try
            Dim destOpt As New DiskFileDestinationOptions
            Dim format As New PdfRtfWordFormatOptions

            destOpt.DiskFileName = file_name_dir
            With objXrpFilter.ExportOptions
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = destOpt
                .FormatOptions = format
            End With
            objXrpFilter.Export()
        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Frm_Print_Gold_Sales_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The viewer is detached first so that it no longer points at the report being closed and
        ' disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
