' On load, reads the barcode, description and image of each inventory row with a stored image into
' a typed dataset, binds that table through a DataView to a Crystal report and shows it in the
' viewer. On close, the viewer is detached before the report is released.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' Shows the inventory picture list. Only items with a stored image are loaded.
''' </summary>
Public Class Frm_Print_Test
    Dim objDataView As DataView
    ''' <summary>
    ''' Created with the form and shared by the load and close handlers.
    ''' </summary>
    Dim objXrpFilter As New CR_Test_Inventory 'Report Name
    Dim con As SqlConnection 'Connection Name
    Public receiver As String
    Private Sub Frm_Print_Test_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        con = New SqlClient.SqlConnection

        ''Connection to DB
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        Dim daSA As New SqlDataAdapter
        Dim dsSA As New SqlDataAdapter

        'Sql Statement For Report
        daSA.SelectCommand = New SqlCommand

        daSA.SelectCommand.Connection = con
        daSA.SelectCommand.CommandText = "select Barcode,Description,Image_DB
            from Inventory Where Image_DB is not null "

        Dim ds As New DataSet3
        ' Fill opens and closes the connection itself; the table name must match the lookup below.
        daSA.Fill(ds, "Inventory") '1 Dt 1 Table
        objDataView = New DataView(ds.Tables("Inventory"))

        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Test_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Detached first so the viewer no longer holds the report being disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
