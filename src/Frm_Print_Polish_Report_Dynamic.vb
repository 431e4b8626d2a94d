' Loads Z_Sales_Report rows crossed with Display into DataSet3 and shows them in the report file
' named in the Polish_Report column. The document lives for the form's lifetime and is closed and
' disposed when the form closes.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Polish_Report_Dynamic

    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection

    Private Sub Frm_Print_Polish_Report_Dynamic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        Dim da2 As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Sales_Report,Display "
        Dim ds As New DataSet3
        ' Constraint checks are turned off so that rows from the cross join that break DataSet3's
        ' keys or null rules do not make Fill throw.
        ds.EnforceConstraints = False
        da.Fill(ds, "Z_Sales_Report")
        objDataView = New DataView(ds.Tables("Z_Sales_Report"))
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Polish_Report"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Polish_Report_Dynamic_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
