''' <summary>
''' Prints the receipt for Frm_Main's current counter on the cashier printer using the
''' CR_RV_Manager_DS_995 layout, and closes the form once the print succeeds. The load handler
''' applies the main form's language and layout, fills a DataView from the receipt tables, and binds
''' it to two reports: a report file loaded from the Crystal_Report folder and the typed report in
''' objXrpFilter. If loading or printing throws, the typed report is shown in CrystalReportViewer1
''' instead.
''' </summary>
Public Class Frm_Print_RV_Receipt_995
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_RV_Manager_DS_995
    Dim con As SqlClient.SqlConnection

    Public receiver As String

    Private Sub Frm_Print_RV_Manager_995_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        '===================================================
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        '===================================================

        Dim RV_Manager_DT As New SqlClient.SqlDataAdapter
        Dim RV_Manager_DT_2 As New SqlClient.SqlDataAdapter

        RV_Manager_DT.SelectCommand = New SqlClient.SqlCommand
        RV_Manager_DT.SelectCommand.Connection = con
        ' Display is added with no condition, so each header and detail pair for the counter is
        ' repeated once per Display row; one header, two details and one Display row give two
        ' rows.
        RV_Manager_DT.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ,
            Display    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        RV_Manager_DT.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))

        Dim objDataSetReportData As New DataSet2
        RV_Manager_DT.Fill(objDataSetReportData, "PV_Cashier_DT")
        objDataView = New DataView(objDataSetReportData.Tables("PV_Cashier_DT"))


        '==============
        objXrpFilter.SetDataSource(objDataView)

        Dim rept As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Try
            rept.Load(Frm_Main.Crystal_Report & "CR_RV_Manager_DS_995.rpt")
            rept.SetDataSource(objDataView)
            rept.Refresh()

            Dim PrinterName As New Printing.PrinterSettings
            Dim PageName As New Printing.PageSettings
            PrinterName.PrinterName = Frm_Main.Printer_Cashier
            rept.PrintToPrinter(PrinterName, PageName, False)

            rept.Close()
            rept.Dispose()
            Me.Close()
        Catch
            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()

            rept.Close()
            rept.Dispose()
        End Try

    End Sub

End Class
