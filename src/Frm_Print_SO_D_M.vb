' Prints a special-order document. Rows from the invoice and display tables fill a view, which is
' bound to a report loaded from the configured folder and printed on the cashier printer. If that
' print path throws, the view is shown in the on-form viewer instead, through the compiled report
' object it was already bound to.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_SO_D_M
    Public InvoiceID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String

    Private objDataView As DataView
    Private objXrpFilter As New CR_SO_D_M()
    Private con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_SO_D_M_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The first appSettings entry is taken as the connection string, so the order of the
        ' config entries matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da As New SqlDataAdapter
        Dim JDA As New SqlDataAdapter()

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Special_Order_Invoice,Display "
        Dim JDST As New DataSet2
        ' Fill opens and closes the connection itself. Because this call sits outside the Try, a
        ' database error escapes Load without reaching the viewer fallback.
        da.Fill(JDST, "Special_Order")
        objDataView = New System.Data.DataView(JDST.Tables("Special_Order"))

        objXrpFilter.SetDataSource(objDataView)

        Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            cr.Load(Frm_Main.Crystal_Report & "CR_SO_D_M.rpt")
            cr.SetDataSource(objDataView)
            cr.Refresh()

            Dim crPrintDocument As New System.Drawing.Printing.PrinterSettings
            Dim crPageSetting As New System.Drawing.Printing.PageSettings
            crPrintDocument.PrinterName = Frm_Main.Printer_Cashier

            cr.PrintToPrinter(crPrintDocument, crPageSetting, False)

            cr.Close()
            cr.Dispose()

            ' Closing in Load ends the form before it is shown.
            Me.Close()

        Catch ex As Exception
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()

            CrystalReportViewer1.RefreshReport()
            cr.Close()
            cr.Dispose()
        End Try
    End Sub

    Private Sub Frm_Print_SO_D_M_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
