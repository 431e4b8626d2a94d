' Shows one supplier payment voucher, choosing among eight compiled Crystal report classes by the
' main currency label. Load reads the voucher's header and detail rows for Frm_Main.Counter into a
' typed dataset table. It binds that view to the one report that matches the currency and shows
' it. Every report object is built with the form, whether or not it is shown, so FormClosed closes
' and disposes all of them.
Imports System.Configuration
Imports System.Data.SqlClient


Public Class Frm_Print_Supplier_PV_A4
    Dim objDataView As DataView
    ''' <summary>
    ''' This is the report for USD, and also the fallback for any label not matched below.
    ''' </summary>
    Dim objXrpFilter As New CR_PV_A4
    Dim objXrpFilter_EGP As New CR_PV_A4_EGP
    Dim objXrpFilter_AED As New CR_PV_A4_AED
    Dim objXrpFilter_CAD As New CR_PV_CAD
    Dim objXrpFilter_AUD As New CR_PV_AUD
    Dim objXrpFilter_R As New CR_PV_A4_R
    Dim objXrpFilter_QR As New CR_PV_A4_QR
    Dim objXrpFilter_ZK As New CR_PV_A4_ZK
    Private con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Supplier_PV_A4_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection

        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim dataAdapter As New SqlDataAdapter
        Dim dataAdapter1 As New SqlDataAdapter

        dataAdapter.SelectCommand = New SqlCommand
        dataAdapter.SelectCommand.Connection = con

        ' Both tables are filtered by the same counter rather than joined to each other, so every
        ' header row is paired with every detail row of that voucher.
        dataAdapter.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                  where Z.Counter=@Counter and ZZ.Counter=@Counter "
        ' A Nothing counter becomes an empty string, so the parameter always carries a value.
        dataAdapter.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))


        Dim dataSet As New DataSet2

        dataAdapter.Fill(dataSet, "PV_cashier_DT")

        objDataView = New DataView(dataSet.Tables("PV_cashier_DT"))

        ' For example, CAD selects objXrpFilter_CAD, while a label such as GBP, or an empty label,
        ' falls to the Else branch and uses the USD layout.
        If Frm_Main.Main_Currency_Label = "USD" Then
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        ElseIf Frm_Main.Main_Currency_Label = "EGP" Then
            objXrpFilter_EGP.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_EGP
        ElseIf Frm_Main.Main_Currency_Label = "QR" Then
            objXrpFilter_QR.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_QR
        ElseIf Frm_Main.Main_Currency_Label = "CAD" Then
            objXrpFilter_CAD.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_CAD
        ElseIf Frm_Main.Main_Currency_Label = "AUD" Then
            objXrpFilter_AUD.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_AUD
        ElseIf Frm_Main.Main_Currency_Label = "R" Then
            objXrpFilter_R.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_R
        ElseIf Frm_Main.Main_Currency_Label = "ZK" Then
            objXrpFilter_ZK.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_ZK
        ElseIf Frm_Main.Main_Currency_Label = "AED" Then
            objXrpFilter_AED.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter_AED
        Else
            objXrpFilter.SetDataSource(objDataView)
            CrystalReportViewer1.ReportSource = objXrpFilter
        End If

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Supplier_PV_A4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so that it no longer holds a report that is about to be
        ' disposed.
        CrystalReportViewer1.ReportSource = Nothing
        ' The eight typed reports are treated as ReportDocument so they can be released in one
        ' loop.
        For Each rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument In New CrystalDecisions.CrystalReports.Engine.ReportDocument() {objXrpFilter, objXrpFilter_EGP, objXrpFilter_AED, objXrpFilter_CAD, objXrpFilter_AUD, objXrpFilter_R, objXrpFilter_QR, objXrpFilter_ZK}
            rpt.Close()
            rpt.Dispose()
        Next
    End Sub
End Class
