' Shows the supplier list report in the viewer. Load reads the client rows into a typed data set,
' binds a view of them to the embedded report and gives that report to the viewer. FormClosed
' detaches and releases the report.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Suppliers
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Suppliers
    Private con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Suppliers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim sda As New SqlDataAdapter
        Dim sda2 As New SqlDataAdapter
        sda.SelectCommand = New SqlCommand
        sda.SelectCommand.Connection = con
        ' Rows come from Z_Clients but are stored under the table name Z_Suppliers, which the next
        ' two lines must keep matching.
        sda.SelectCommand.CommandText = "select * from Z_Clients "

        Dim objDataSet As New DataSet2
        sda.Fill(objDataSet, "Z_Suppliers")
        objDataView = New DataView(objDataSet.Tables("Z_Suppliers"))

        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Suppliers_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared before the report it shows is disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
