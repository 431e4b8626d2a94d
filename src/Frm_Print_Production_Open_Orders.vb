' On load, this form fills a typed dataset from a query over Z_MO and Display and binds it to a
' compiled Crystal report class shown in the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Color


Public Class Frm_Print_Production_Open_Orders
    Private objDataView As DataView
    Private objXrpFilter As CR_Production_Open_Orders = New CR_Production_Open_Orders
    Dim con As SqlClient.SqlConnection
    Public receiver As String

    Public Category As String
    Private Sub Fm_Print_Production_Open_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ' These calls run before any data source is set; the viewer is refreshed again after
        ' binding.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0) 'Instantiating the Connection
        Dim da As New SqlClient.SqlDataAdapter
        Dim dg As New SqlClient.SqlDataAdapter

        da.SelectCommand = New SqlClient.SqlCommand
        da.SelectCommand.Connection = con
        ' There is no join condition or filter, so every Z_MO row pairs with every Display row;
        ' for example, 3 rows and 2 rows give 6.
        da.SelectCommand.CommandText = "select * from Z_MO Z,Display 
           "

        Dim ds As New DataSet3
        ' The table name "Repairs_DS" must match the name the DataView reads below.
        da.Fill(ds, "Repairs_DS")

        objDataView = New DataView(ds.Tables("Repairs_DS"))


        objXrpFilter.SetDataSource(objDataView)


        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
