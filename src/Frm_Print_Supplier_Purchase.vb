' Prints the supplier purchase report straight to the cashier printer when the form loads, and
' shows it in the on-screen viewer instead if printing fails. Load reads expense rows joined with
' the display settings into a typed data set. One view of those rows feeds both the embedded
' report and a report loaded from file, and only the file report is printed. FormClosed releases
' the embedded report after detaching it from the viewer.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Supplier_Purchase
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Supplier_Purchase
    Private con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Supplier_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim sda As New SqlDataAdapter
        Dim sda2 As New SqlDataAdapter
        sda.SelectCommand = New SqlCommand
        sda.SelectCommand.Connection = con
        ' The comma join has no condition, so each expense row is paired with each Display row;
        ' with one Display row there is one result row per expense.
        sda.SelectCommand.CommandText = "select * from Z_Expenses,Display "


        Dim objDataSet As New DataSet2
        ' Fill opens and closes the connection itself because the connection is still closed.
        sda.Fill(objDataSet, "Z_Expenses")
        objDataView = New DataView(objDataSet.Tables("Z_Expenses"))

        ' Bound before the print attempt so the viewer fallback in the Catch block already has
        ' data.
        objXrpFilter.SetDataSource(objDataView)

        Dim cr As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            cr.Load(Frm_Main.Crystal_Report + "CR_Supplier_Purchase.rpt")
            cr.SetDataSource(objDataView)
            cr.Refresh()

            Dim printerSetting As New Printing.PrinterSettings()
            Dim pageSetting As New Printing.PageSettings()
            printerSetting.PrinterName = Frm_Main.Printer_Cashier
            ' Supply the Page and Printer properties from above
            cr.PrintToPrinter(printerSetting, pageSetting, False)

            Me.Close()

        Catch ex As Exception
            ' Any failure in the Try block, such as a missing .rpt file or printer, shows the
            ' embedded report on screen instead.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        Finally
            ' Runs on both paths, so the file-loaded report is released whether or not printing
            ' worked.
            cr.Close()
            cr.Dispose()
        End Try

    End Sub

    Private Sub Frm_Print_Supplier_Purchase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
