' Shows a bank account history report whose SQL text is built by Frm_Reports_Bank_Account_History.
' On load the rows are filled into the Bank_History table and bound to the CR_Bank_History report,
' which is released when the form closes.
Imports System.Data.SqlClient ' Import this
Imports System.Configuration

Public Class Frm_Print_Bank_Acount_History
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Bank_History
    Private con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Bank_Acount_History_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim StockAdapter As New SqlDataAdapter()
        Dim daStock As New SqlDataAdapter
        StockAdapter.SelectCommand = New SqlCommand()
        StockAdapter.SelectCommand.Connection = con
        ' The query text is run as it stands, so that form must set QuerySql before this one
        ' loads.
        StockAdapter.SelectCommand.CommandText = Frm_Reports_Bank_Account_History.QuerySql
        Dim dsStock As New DataSet3
        StockAdapter.Fill(dsStock, "Bank_History")
        objDataView = New DataView(dsStock.Tables("Bank_History"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        Me.CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Bank_Acount_History_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared before the report is closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
