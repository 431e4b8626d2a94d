' Shows the repairs supplier tracking report for a query built by another form, then releases the
' report when this form closes.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class Frm_Print_Repairs_Supplier_Tracking
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Repairs_Supplier_Tracking
    Dim con As SqlConnection
    Public receiver As String
    Public Category As String

    Private Sub Frm_Print_Repairs_Supplier_Tracking_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim DA As New SqlClient.SqlDataAdapter

        Dim Co As New SqlClient.SqlDataAdapter
        Dim ds_item As DataSet2
        DA.SelectCommand = New SqlClient.SqlCommand
        DA.SelectCommand.Connection = con
        ' The SQL text comes from Frm_Report_Repair_Order_Tracking.Sql_Report, so it must be set
        ' before this form loads; it runs with no parameters.
        DA.SelectCommand.CommandText = Frm_Report_Repair_Order_Tracking.Sql_Report

        ds_item = New DataSet2
        ' Rows go into the Repairs_Supplier_Tracking table of DataSet2, which is the table the
        ' view below reads.
        DA.Fill(ds_item, "Repairs_Supplier_Tracking")

        objDataView = New DataView(ds_item.Tables("Repairs_Supplier_Tracking"))

        objXrpFilter.SetDataSource(objDataView)


        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Repairs_Supplier_Tracking_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first, so it no longer refers to the report when the report is
        ' closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
