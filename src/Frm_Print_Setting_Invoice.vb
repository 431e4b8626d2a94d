' Prints the invoice settings report straight to the cashier printer when the form loads, then
' closes the form, and falls back to an on-screen preview if that fails. The data is read once
' from the joined Z_Setting_Invoice and Display tables into a typed dataset. It is bound both to
' the preview report and to a report loaded from the configured report folder.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Setting_Invoice
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Setting_Invoice
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_Setting_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' configure the language settings
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ' Configurable settings for the layout
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        
        
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim adp As New SqlClient.SqlDataAdapter
        Dim adp2 As New SqlClient.SqlDataAdapter

        adp.SelectCommand = New SqlClient.SqlCommand
        adp.SelectCommand.Connection = con
        adp.SelectCommand.CommandText = "select * from Z_Setting_Invoice,Display "
        Dim objDataSet As New DataSet2
        adp.Fill(objDataSet, "Z_Setting_Invoice")
        objDataView = New DataView(objDataSet.Tables(("Z_Setting_Invoice")))
        objXrpFilter.SetDataSource(objDataView)


        Dim report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            ' A failure in loading the .rpt file, binding the data or printing goes to Catch,
            ' which shows objXrpFilter in the viewer instead.
            report.Load(Frm_Main.Crystal_Report & "CR_Setting_Invoice.rpt")

            report.SetDataSource(objDataView)
            report.Refresh()
            Dim printerSettings As New Drawing.Printing.PrinterSettings
            Dim pageSettings As New Drawing.Printing.PageSettings
            printerSettings.PrinterName = Frm_Main.Printer_Cashier
            ' False turns collation off, and the default PageSettings are used.
            report.PrintToPrinter(printerSettings, pageSettings, False)

            CrystalReportViewer1.ReportSource = Nothing

            CrystalReportViewer1.Refresh()
            Me.Close()

        Catch
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()

        Finally
            ' The report loaded from file is closed and disposed here in every case, while
            ' objXrpFilter stays open for the preview until FormClosed.
            report.Close()
            report.Dispose()
        End Try
      

    End Sub

    Private Sub Frm_Print_Setting_Invoice_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
