' Prints a special-order report to the cashier printer as soon as the form loads. Load fills a
' DataView from the database, binds it to an embedded report object and to a ReportDocument read
' from an .rpt file, prints the latter and closes the form. If any step fails, the form stays open
' and shows the embedded report instead. FormClosed releases that report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class Frm_Print_SO

    Public InvoiceID As String

    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String


    Private objDataView As DataView
    Dim objXrpFilter As New CR_SO
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_SO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'create connection
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so reordering the config entries changes
        ' which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        'create data adapter to select 
        Dim daStudents As New SqlDataAdapter
        Dim sbSelect As SqlDataAdapter = New SqlDataAdapter()
        daStudents.SelectCommand = New SqlCommand()
        daStudents.SelectCommand.Connection = con
        'define select statment
        daStudents.SelectCommand.CommandText = "select * from Z_Special_Order_Invoice,Display "
        Dim ds As New DataSet2
        daStudents.Fill(ds, "Special_Order")
        objDataView = New DataView(ds.Tables("Special_Order"))
        ' Bound before the Try so the fallback viewer still has data when the .rpt file cannot be
        ' loaded or printed.
        objXrpFilter.SetDataSource(objDataView)

        Dim objReportDoc As New ReportDocument

        Try

            objReportDoc.Load(Frm_Main.Crystal_Report & "CR_SO.rpt")
            objReportDoc.SetDataSource(objDataView)

            objReportDoc.Refresh()
            Dim objPrinterSetting As New PrinterSettings
            Dim objPageSetting As New PageSettings


            objPrinterSetting.PrinterName = Frm_Main.Printer_Cashier

            objReportDoc.PrintToPrinter(objPrinterSetting, objPageSetting, False)
            objReportDoc.Close()
            objReportDoc.Dispose()

            Me.Close()
        Catch
            ' Any error above lands here, so the form stays open with the embedded report on
            ' screen instead of printed.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            objReportDoc.Close()
            objReportDoc.Dispose()
        End Try
    End Sub

    Private Sub Frm_Print_SO_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
