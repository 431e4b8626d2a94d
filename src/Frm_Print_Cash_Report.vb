' Shows a detailed cash report built from data that Frm_Reports_Detailed_Cash_Report prepares in
' advance, with no database query of its own. On load the report file is loaded, its detail table
' gets that form's data table, and its totals table gets a one-row table holding the three totals.
' The button exports the loaded report to a timestamped PDF and opens the folder. The report is
' closed when the form closes and disposed later, when the form is disposed.
Imports System.Data
Imports System.Data.SqlClient
Public Class Frm_Print_Cash_Report
    Dim objDataView As DataView
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Public file_name_dir As String
    Private Sub Frm_Print_Cash_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'REQUIRED DO NOT TOUCH OR CHANGE--------------------
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        'END required do not touch or change------------------------------


        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Cash_Report.rpt")
        ' The names passed to Database.Tables must match the table names inside
        ' CR_Cash_Report.rpt.
        objXrpFilter.Database.Tables("DataTableHavingCashReportDetailsOfCashReport").SetDataSource(Frm_Reports_Detailed_Cash_Report.dataTableForCashReportPrint)


        'totals
        Dim cashTotal As String = Frm_Reports_Detailed_Cash_Report.totalCash
        Dim goldTotal As String = Frm_Reports_Detailed_Cash_Report.totalGold
        Dim otherTotal As String = Frm_Reports_Detailed_Cash_Report.totalOther

        Dim totalCashReportDataTable As New DataTable()
        totalCashReportDataTable.Columns.Add("totalCash", GetType(String))
        totalCashReportDataTable.Columns.Add("totalGold", GetType(String))
        totalCashReportDataTable.Columns.Add("totalOther", GetType(String))
        ' The totals table has exactly one row, with the values kept as strings in the order cash,
        ' gold, other.
        totalCashReportDataTable.Rows.Add(cashTotal, goldTotal, otherTotal)

        objXrpFilter.Database.Tables("DataTableHavingTotalValuesOfCashReport").SetDataSource(totalCashReportDataTable)

        'totals

        Dim dtBankTransactions As New DataTable
        dtBankTransactions = totalCashReportDataTable.Clone

        For Each dr As DataRow In totalCashReportDataTable.Rows
            dtBankTransactions.ImportRow(dr)
        Next
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Sub Export_PDF()
        file_name_dir = Frm_Main.Invoice_Directory
        If Not System.IO.Directory.Exists(file_name_dir) Then
            System.IO.Directory.CreateDirectory(file_name_dir)
        End If
        ' The file name is appended with no separator, so Invoice_Directory must end with one for
        ' the file to land inside it.
        file_name_dir += "CASH_" & Now.ToString("yyyyMMddHHmmss") & ".pdf"
        ' There is no Try here, so an export error reaches Button1_Click and the folder is not
        ' opened.
        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Export_PDF()
        System.Diagnostics.Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Cash_Report_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        ' Only Close runs here, and Dispose follows in the Disposed handler.
        objXrpFilter.Close()
    End Sub

    Private Sub Frm_Print_Cash_Report_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        objXrpFilter.Dispose()
    End Sub

End Class
