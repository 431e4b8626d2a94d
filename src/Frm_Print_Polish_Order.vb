' Prints the pending polish order slip to the cashier printer and closes, or shows it in a viewer
' if printing fails. Load joins Z_Polish_Pending_Order with Display and binds the rows to the
' typed CR_Polish_Order report. It then loads CR_Polish_Order.rpt from file for the silent print.
' The typed report is handed to the viewer only in the failure path.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource.ExportDirector
Public Class Frm_Print_Polish_Order
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Polish_Order
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Polish_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim cmd As New SqlDataAdapter
        Dim adp As New SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        ' Without a join condition, every pending order row pairs with every Display row.
        cmd.SelectCommand().CommandText = "select * from Z_Polish_Pending_Order,Display "

        Dim ds As New DataSet2
        cmd.Fill(ds, "Polish_Pending_Order")

        objDataView = New DataView(ds.Tables("Polish_Pending_Order"))
        ' Binding happens before the print attempt so the fallback viewer has data if the catch
        ' block runs.
        objXrpFilter.SetDataSource(objDataView)
        Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            ' Load the report file
            ' The folder and file name are joined directly, so Crystal_Report must end with a
            ' separator.
            rptDoc.Load(Frm_Main.Crystal_Report & "CR_Polish_Order.rpt")
            rptDoc.SetDataSource(objDataView)
            rptDoc.Refresh()

            ' print quietly to the cashier printer
            Dim oPrintSettings As New System.Drawing.Printing.PrinterSettings
            Dim pageSettings As New System.Drawing.Printing.PageSettings
            oPrintSettings.PrinterName = Frm_Main.Printer_Cashier
            rptDoc.PrintToPrinter(oPrintSettings, pageSettings, False)  '<--- printing here  

            '' clean up the report object   
            rptDoc.Close()
            rptDoc.Dispose()
            CrystalReportViewer1.ReportSource = Nothing
            CrystalReportViewer1.Refresh()
            ' The form closes from within Load after a successful print, so in that case it is not
            ' shown on screen.
            Me.Close()
        Catch ex As Exception
            rptDoc.Close()
            rptDoc.Dispose()
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        End Try


    End Sub


End Class
