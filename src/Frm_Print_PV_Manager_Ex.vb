''' <summary>
''' Loads the receipt header and detail rows for Frm_Main's current counter and prints them on the
''' cashier printer through a Crystal report file read from the Crystal_Report folder, then closes
''' itself. The same DataView feeds two report objects: the file-based ReportDocument used for
''' printing, and the typed report in objXrpFilter, which is shown in CrystalReportViewer1 only when
''' loading or printing throws.
''' </summary>
Public Class Frm_Print_PV_Manager_Ex
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_PV_Manager_Ex_DS
    Dim con As SqlClient.SqlConnection

    Public receiver As String

    Private Sub Frm_Print_PV_Manager_Ex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '===================================================
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        '===================================================

        Dim RV_Manager_DT As New SqlClient.SqlDataAdapter
        Dim RV_Manager_DT_2 As New SqlClient.SqlDataAdapter

        RV_Manager_DT.SelectCommand = New SqlClient.SqlCommand
        RV_Manager_DT.SelectCommand.Connection = con
        ' The two tables are listed without a join clause, so each header row with the counter is
        ' paired with each detail row with the same counter; one header and three details give
        ' three rows.
        RV_Manager_DT.SelectCommand.CommandText = "select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        RV_Manager_DT.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        Dim objDataSetReportData As New DataSet2
        RV_Manager_DT.Fill(objDataSetReportData, "PV_Cashier_DT")
        objDataView = New DataView(objDataSetReportData.Tables("PV_Cashier_DT"))


        '==============
        objXrpFilter.SetDataSource(objDataView)
        '===========================================
        Dim rept As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Try
            rept.Load(Frm_Main.Crystal_Report & "CR_PV_Manager_Ex_DS.rpt")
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
            rept.Close()
            rept.Dispose()
            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.RefreshReport()
        End Try
    End Sub
End Class
