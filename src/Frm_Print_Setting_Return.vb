' Prints a return report from the CR_Setting_Invoice_Return.rpt layout to the cashier printer when
' the form opens. Load reads the joined rows into a DataView and binds the view to the embedded
' report and to a ReportDocument loaded from that file. It then prints and closes the form. If any
' step throws, the embedded report is shown in the viewer instead. The Finally block releases the
' ReportDocument on both paths.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class Frm_Print_Setting_Return
    Private objDataView As DataView
    Dim objXrpFilter As New CR_Setting_Invoice_Return
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Setting_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        'create connection
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        'create data adapter to select 
        Dim daStudents As New SqlDataAdapter
        Dim sbSelect As SqlDataAdapter = New SqlDataAdapter()
        daStudents.SelectCommand = New SqlCommand()
        daStudents.SelectCommand.Connection = con
        'define select statment
        daStudents.SelectCommand.CommandText = "select * from Z_Setting_Invoice,Display "
        Dim ds As New DataSet2
        daStudents.Fill(ds, "Z_Setting_Invoice")
        objDataView = New DataView(ds.Tables("Z_Setting_Invoice"))
        objXrpFilter.SetDataSource(objDataView)

        Dim objReportDoc As New ReportDocument
        Try
            ' Only this layout file, not the data, sets this print apart from the invoice print
            ' form.
            objReportDoc.Load(Frm_Main.Crystal_Report & "CR_Setting_Invoice_Return.rpt")
            objReportDoc.SetDataSource(objDataView)
            objReportDoc.Refresh()
            Dim objPrinterSetting As New PrinterSettings
            Dim objPageSetting As New PageSettings

            objPrinterSetting.PrinterName = Frm_Main.Printer_Cashier

            objReportDoc.PrintToPrinter(objPrinterSetting, objPageSetting, False)
            CrystalReportViewer1.ReportSource = Nothing
            CrystalReportViewer1.Refresh()
            Me.Close()
        Catch
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        Finally
            objReportDoc.Close()
            objReportDoc.Dispose()
        End Try
    End Sub

    Private Sub Frm_Print_Setting_Return_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Cleared before disposal so the viewer no longer references the report released on the
        ' next lines.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
