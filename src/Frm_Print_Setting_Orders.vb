' Prints an order report from the CR_Setting_Order.rpt layout to the cashier printer when the form
' opens. Load reads the joined rows into a DataView and binds the view both to the embedded report
' and to a ReportDocument loaded from that file. It then prints and closes the form. If loading or
' printing throws, the embedded report is shown in the viewer instead. Either way the Finally
' block releases the ReportDocument, and FormClosed disposes the embedded report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class Frm_Print_Setting_Orders
    Private objDataView As DataView
    Dim objXrpFilter As New CR_Setting_Order
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Setting_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        'create connection
        con = New SqlConnection
        ' Uses the first appSettings entry by position, so its order in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        'create data adapter to select 
        Dim daStudents As New SqlDataAdapter
        Dim sbSelect As SqlDataAdapter = New SqlDataAdapter()
        daStudents.SelectCommand = New SqlCommand()
        daStudents.SelectCommand.Connection = con
        'define select statment
        daStudents.SelectCommand.CommandText = "select * from Z_Setting_Orders,Display "
        Dim ds As New DataSet2
        ' The DataTable is named Z_Setting_Order rather than after the queried table, and the next
        ' line must use that same name.
        daStudents.Fill(ds, "Z_Setting_Order")
        objDataView = New DataView(ds.Tables("Z_Setting_Order"))
        objXrpFilter.SetDataSource(objDataView)

        Dim objReportDoc As New ReportDocument
        Try
            objReportDoc.Load(Frm_Main.Crystal_Report & "CR_Setting_Order.rpt")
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

    Private Sub Frm_Print_Setting_Orders_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
