' Loads the gem inventory rows chosen by the query text in Frm_Reports_Gem_Inventory.Print_Sql and
' shows them in the viewer as either a listing or a catalog report. The caller sets receiver
' before the form loads. On load the rows are fetched into a DataView and bound to the report that
' receiver and Frm_Main.Images_Location select. On close the viewer is detached and all three
' report objects are released.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Gems_Inventory_Catalog
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Gems_Inventory_Catalog
    Dim objXrpFilter_DB As New CR_Gems_Inventory_Catalog_DB
    Dim objXrpFilter_Listing As New CR_Gems_Inventory_List

    Dim con As SqlConnection
    ''' <summary>
    ''' Read only during Load, so it must be set before the form is shown. "Listing" and "Catalog"
    ''' each choose a report, and any other value leaves the viewer with no report source.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Print_Gems_Inventory_Catalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Auto Translate
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        'Data To print
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim sql As String
        Dim sdtcmd As New SqlDataAdapter
        Dim dta As New SqlDataAdapter

        sql = Frm_Reports_Gem_Inventory.Print_Sql

        dta.SelectCommand = New SqlCommand
        dta.SelectCommand.Connection = con
        dta.SelectCommand.CommandText = sql
        Dim dts As New DataSet2
        ' Fill opens the closed connection itself and closes it again when done, so con is never
        ' opened explicitly here.
        dta.Fill(dts, "Gems_Inventory")

        objDataView = New DataView(dts.Tables("Gems_Inventory"))

        'Print
        If receiver = "Listing" Then
            objXrpFilter_Listing.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_Listing
        ElseIf receiver = "Catalog" Then
            ' Any location other than "Local" binds the _DB variant of the catalog report.
            If Frm_Main.Images_Location = "Local" Then
                objXrpFilter.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter
            Else
                objXrpFilter_DB.SetDataSource(objDataView)
                CrystalReportViewer1.ReportSource = objXrpFilter_DB
            End If
        Else

        End If
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Gems_Inventory_Catalog_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        For Each rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument In New CrystalDecisions.CrystalReports.Engine.ReportDocument() {objXrpFilter, objXrpFilter_DB, objXrpFilter_Listing}
            rpt.Close()
            rpt.Dispose()
        Next
    End Sub
End Class
