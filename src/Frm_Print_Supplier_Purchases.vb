' Shows the supplier purchases report in the on-screen viewer. Load reads all expense rows into a
' typed data set, binds a view of them to the embedded report and hands that report to the viewer.
' FormClosed detaches and releases the report.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Supplier_Purchases
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Supplier_Purchases
    Private con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Supplier_Purchases_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim sda As New SqlDataAdapter
        Dim sda2 As New SqlDataAdapter
        sda.SelectCommand = New SqlCommand
        sda.SelectCommand.Connection = con
        ' There is no Display join here, so each expense row appears once.
        sda.SelectCommand.CommandText = "select * from Z_Expenses "


        Dim objDataSet As New DataSet2
        ' Fill opens and closes the still-closed connection itself.
        sda.Fill(objDataSet, "Z_Expenses")
        objDataView = New DataView(objDataSet.Tables("Z_Expenses"))


        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub CR_Supplier_Purchases1_InitReport(sender As Object, e As EventArgs) Handles CR_Supplier_Purchases1.InitReport

    End Sub

    Private Sub Frm_Print_Supplier_Purchases_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is cleared first so it holds no reference to the report disposed below.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
