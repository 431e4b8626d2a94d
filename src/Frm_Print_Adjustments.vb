' On load, fills the Adjustments_DT table of a typed dataset and binds it through a DataView to a
' CR_Adjustments_DS report shown in the viewer. On close, the viewer is detached and the report is
' closed and disposed.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Print_Adjustments
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Adjustments_DS
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Adjustments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        'Report load
        Dim SqlAdapter As New SqlDataAdapter
        Dim SqlAdapter3 As New SqlDataAdapter
        SqlAdapter.SelectCommand = New SqlCommand
        SqlAdapter.SelectCommand.Connection = con
        ' With two tables and no join condition, every adjustment row is paired with every Logo
        ' row.
        SqlAdapter.SelectCommand.CommandText = "select * from Z_Adjustment,Logo "
        Dim DS As New DataSet2
        ' Fill opens the closed connection itself and closes it again afterwards.
        SqlAdapter.Fill(DS, "Adjustments_DT")
        objDataView = New DataView(DS.Tables("Adjustments_DT"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Adjustments_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before the report is disposed, so it no longer refers to the
        ' disposed report.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
