''' <summary>
''' Prints the daily transaction range report straight to a configured printer during Load and
''' closes the form, showing the report in the viewer only if printing fails. One DataView feeds
''' both the compiled report kept for the viewer and a report file loaded at runtime for printing.
''' </summary>
Public Class Frm_Print_Daily_Transaction_Date_Range
    Private objDataView As DataView

    Private objXrpFilter As New CR_Daily_Transaction_Date_Range
    Private con As SqlClient.SqlConnection

    Public receiver As String

    Private Sub Frm_Print_Daily_Transaction_Date_Range_Load(sender As Object, e As EventArgs) Handles Me.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        'LOADS A LOCAL INSTANCE OF SQL SERVER EXPRESS
        con = New SqlClient.SqlConnection()
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        'DEFINES 2 SQL DATAADAPTERS
        Dim SqlDa1 As New SqlClient.SqlDataAdapter
        Dim SqlDa2 As New SqlClient.SqlDataAdapter
        'DEFINES THE SQL COMMAND FOR EACH ADAPTER
        SqlDa1.SelectCommand = New SqlClient.SqlCommand
        SqlDa1.SelectCommand.Connection = con
        ' With commas and no WHERE clause, each transaction row is paired with each Logo row.
        SqlDa1.SelectCommand.CommandText = "select * from Z_Daily_Transactions,Logo "


        'DEFINES THE DATASET TO BE USED BY THE DATAVIEW
        Dim objDataSet As New DataSet2
        'FILLS THE DATASET WITH DATA
        SqlDa1.Fill(objDataSet, "Z_Daily_TransactionsTableAdapter")


        'DEFINES THE VIEW THAT WILL CONTAIN THE JOIN
        objDataView = New DataView(objDataSet.Tables("Z_Daily_TransactionsTableAdapter"))
        objXrpFilter.SetDataSource(objDataView)

        Dim oRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing

        Try

            oRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' Frm_Main.Crystal_Report is used as a bare prefix, so it must end with a path
            ' separator; a missing file throws and falls to the viewer branch.
            oRpt.Load(Frm_Main.Crystal_Report & "CR_Daily_Transaction_Date_Range.rpt")

            oRpt.SetDataSource(objDataView)
            oRpt.Refresh()

            Dim PrinterSettings As New System.Drawing.Printing.PrinterSettings
            Dim PageSettings As New System.Drawing.Printing.PageSettings
            PrinterSettings.PrinterName = Frm_Main.Printer_Orders_2

            oRpt.PrintToPrinter(PrinterSettings, PageSettings, False)

            ' Closing inside Load raises FormClosed, which disposes objXrpFilter, so nothing after
            ' a successful print may use it.
            Me.Close()

        Catch
            ' The bare Catch shows no message; any load, binding or printing error just leaves the
            ' report on screen.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        Finally
            ' oRpt stays Nothing if its constructor failed, hence the check before releasing it on
            ' either path.
            If oRpt IsNot Nothing Then
                oRpt.Close()
                oRpt.Dispose()
            End If
        End Try


    End Sub

    Private Sub Frm_Print_Daily_Transaction_Date_Range_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
