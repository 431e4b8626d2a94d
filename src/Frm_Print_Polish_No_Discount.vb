' Prints the polish invoice for the rows in Z_Polish and closes, or shows it in a viewer instead.
' When Frm_Main.Invoice_Layout is Template_DTC, the CR_Service_Invoice_DTC report is shown in the
' viewer. Otherwise CR_Polish_Invoice.rpt is loaded from Frm_Main.Crystal_Report and printed to
' the cashier printer, and the form closes itself. If any of those steps fails, the typed
' CR_Polish_Invoice report, bound to the same rows, is shown instead.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource.ExportDirector
Public Class Frm_Print_Polish_No_Discount
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Polish_Invoice
    Dim objXrpFilter_Diamond_Touch As New CR_Service_Invoice_DTC
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Polish_No_Discount_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim cmd As New SqlDataAdapter
        Dim adp As New SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        cmd.SelectCommand().CommandText = "select * from Z_Polish,Display "

        Dim ds As New DataSet2
        cmd.Fill(ds, "Polish")

        objDataView = New DataView(ds.Tables("Polish"))
        ' Only the report for the chosen layout is bound. The other report gets no data and is not
        ' shown on that path.
        If Frm_Main.Invoice_Layout = "Template_DTC" Then
            objXrpFilter_Diamond_Touch.SetDataSource(objDataView)
        Else
            objXrpFilter.SetDataSource(objDataView)
        End If
        If Frm_Main.Invoice_Layout = "Template_DTC" Then
            CrystalReportViewer1.ReportSource = objXrpFilter_Diamond_Touch
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        Else
            ' A separate document loaded from file does the printing, so the typed report bound
            ' above stays ready as the viewer fallback.
            Dim rptDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Try
                ' Load the report file
                rptDoc.Load(Frm_Main.Crystal_Report & "CR_Polish_Invoice.rpt")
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

                rptDoc.Close()
                rptDoc.Dispose()
                CrystalReportViewer1.ReportSource = Nothing
                CrystalReportViewer1.Refresh()
                ' Closing from inside Load ends the form once the invoice has printed, so the user
                ' does not see it on this path.
                Me.Close()
            Catch ex As Exception
                rptDoc.Close()
                rptDoc.Dispose()
                ' Any exception while loading, binding or printing lands here, and the invoice
                ' falls back to an on-screen preview.
                CrystalReportViewer1.ReportSource = objXrpFilter
                CrystalReportViewer1.Refresh()
                CrystalReportViewer1.RefreshReport()
            End Try
        End If


    End Sub


End Class
