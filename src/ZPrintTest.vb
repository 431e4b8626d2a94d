' Loads all Production_Order rows into a typed dataset when the form opens, wraps them in a
' DataView and sets that as the ZTest report's data source for the Crystal viewer. Closing the
' form detaches and releases the report.
Imports System.Data.SqlClient

Public Class ZPrintTest
    Dim objDataView As DataView
    Dim objXrpFilter As New ZTest
    Dim con As SqlConnection

    Private Sub ZPrintTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()


        con = New SqlConnection
        ' The first application setting is taken as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim dadOrder_ As New SqlDataAdapter
        Dim dadOrderDet As New SqlDataAdapter


        dadOrder_.SelectCommand = New SqlCommand
        dadOrder_.SelectCommand.Connection = con
        dadOrder_.SelectCommand.CommandText = "select * from Production_Order "

        Dim objDS As New DataSet2

        ' Fill opens and closes the connection itself, and it puts the rows in a table named
        ' zProduction_Order, which the DataView reads.
        dadOrder_.Fill(objDS, "zProduction_Order")

        objDataView = New DataView(objDS.Tables("zProduction_Order"))
        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter


        Me.CrystalReportViewer1.Refresh()
        Me.CrystalReportViewer1.RefreshReport()


    End Sub

    Private Sub ZPrintTest_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The report is detached from the viewer before it is closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
