' Loads receipt header and detail rows for Frm_Main.Counter, prints them through a report file to
' the cashier printer and closes the form; if any step throws, the form stays open and shows the
' rows in its viewer instead.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Supplier_PV_Receipt
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_PV_Manager_DS
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_PV_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con

        ' No join condition beyond the shared counter, so every header row pairs with every detail
        ' row.
        da.SelectCommand.CommandText = "select * from Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                  where Z.Counter=@Counter and ZZ.Counter=@Counter "
        ' Appending "" turns a Nothing counter into an empty string parameter.
        da.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")

        Dim ds2 As New DataSet2
        da.Fill(ds2, "PV_cashier_DT")

        objDataView = New DataView(ds2.Tables("PV_cashier_DT"))
        objXrpFilter.SetDataSource(objDataView)


        Dim cryRpt As New ReportDocument
        Try
            cryRpt.Load(Frm_Main.Crystal_Report & "CR_PV_Manager_DS.rpt")
            cryRpt.SetDataSource(objDataView)
            cryRpt.Refresh()
            Dim ps As New System.Drawing.Printing.PrinterSettings
            Dim stngs As New System.Drawing.Printing.PageSettings
            ps.PrinterName = Frm_Main.Printer_Cashier
            cryRpt.PrintToPrinter(ps, stngs, False)

            Me.Close()
        Catch
            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()
        Finally
            cryRpt.Close()
            cryRpt.Dispose()
        End Try
    End Sub

    Private Sub Frm_Print_Supplier_PV_Receipt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
