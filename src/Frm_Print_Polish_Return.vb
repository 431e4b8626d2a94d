' Loads polish-return rows and either shows them or prints them, depending on
' Frm_Main.Invoice_Layout. With the "Template_DTC" layout, the rows feed CR_Service_Return_DTC in
' the viewer. Any other layout loads CR_Polish_Return.rpt from the Frm_Main.Crystal_Report folder
' and prints it to the cashier printer, then closes the form. If that print path throws, the
' embedded CR_Polish_Return, already bound, is shown instead.
Imports System.Data.SqlClient
Public Class Frm_Print_Polish_Return
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Polish_Return
    Dim objXrpFilter_Diamond_Touch As New CR_Service_Return_DTC
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Polish_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlClient.SqlConnection
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim SDA1 As New SqlClient.SqlDataAdapter
        Dim SDA2 As New SqlClient.SqlDataAdapter
        SDA1.SelectCommand = New SqlClient.SqlCommand
        SDA1.SelectCommand.Connection = con
        SDA1.SelectCommand.CommandText = "select * from Z_Polish,Display "
        Dim DataSet12 As New DataSet2
        ' The rows land in the DataSet2 table named "Polish", which is the table the DataView and
        ' both reports read.
        SDA1.Fill(DataSet12, "Polish")
        objDataView = New DataView(DataSet12.Tables("Polish"))
        ' Only the report matching the layout is bound, and the non-DTC binding also serves as the
        ' fallback in the Catch below.
        If Frm_Main.Invoice_Layout = "Template_DTC" Then
            objXrpFilter_Diamond_Touch.SetDataSource(objDataView)
        Else
            objXrpFilter.SetDataSource(objDataView)
        End If

        If Frm_Main.Invoice_Layout = "Template_DTC" Then
            Me.CrystalReportViewer1.ReportSource = objXrpFilter_Diamond_Touch
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()
        Else
            Dim cry As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            Try
                ' The file name is appended directly, so Crystal_Report must end with a path
                ' separator.
                cry.Load(Frm_Main.Crystal_Report & "CR_Polish_Return.rpt")
                cry.SetDataSource(objDataView)
                cry.Refresh()
                Dim setting As New Printing.PrinterSettings
                Dim PS As New Printing.PageSettings
                setting.PrinterName = Frm_Main.Printer_Cashier
                cry.PrintToPrinter(setting, PS, False)
                cry.Close()
                cry.Dispose()
                Me.CrystalReportViewer1.ReportSource = Nothing
                Me.CrystalReportViewer1.Refresh()
                ' After a successful print the form closes itself, so the viewer is never seen on
                ' this path.
                Me.Close()
            Catch ex As Exception
                cry.Close()
                cry.Dispose()
                Me.CrystalReportViewer1.ReportSource = objXrpFilter
                Me.CrystalReportViewer1.Refresh()
                Me.CrystalReportViewer1.RefreshReport()
            End Try
        End If
    End Sub


End Class
