' Loads the voucher rows for Frm_Main.Counter and tries to print them silently to the printer
' named by Frm_Main.Printer_Cashier, then closes the form. The printed report comes from an .rpt
' file in the Frm_Main.Crystal_Report folder. If any step of that printing path throws, the loaded
' report is released. The form then stays open and shows the built-in CR_PV_Manager_Ex_DS layout,
' already bound to the same data, in its viewer.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Public Class Frm_Print_Account_PV_Receipt
    Private objDataView As DataView
    Dim objXrpFilter As New CR_PV_Manager_Ex_DS
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_PV_Manager_Ex_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)



        Dim COM_RV As New SqlDataAdapter
        Dim COM_RVm As New SqlDataAdapter
        COM_RV.SelectCommand = New SqlCommand
        COM_RV.SelectCommand.Connection = con
        COM_RV.SelectCommand.CommandText = "select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter=@Counter and ZZ.Counter=@Counter 
                    "
        COM_RV.SelectCommand.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        Dim DS_RV_DATA As New DataSet2
        COM_RV.Fill(DS_RV_DATA, "PV_Cashier_DT")
        objDataView = New DataView(DS_RV_DATA.Tables("PV_Cashier_DT"))

        ' The built-in layout is bound before the print attempt so that the fallback viewer in the
        ' Catch block has data ready.
        objXrpFilter.SetDataSource(objDataView)


        Dim crReportDocument As ReportDocument = Nothing
        Try
            crReportDocument = New ReportDocument
            ' The path is built by plain concatenation, so Crystal_Report must end with a
            ' directory separator.
            crReportDocument.Load(Frm_Main.Crystal_Report & "CR_PV_Manager_Ex_DS.rpt")
            crReportDocument.SetDataSource(objDataView)
            crReportDocument.Refresh()

            Dim cashierPrinter As New PrinterSettings
            ' A fresh PageSettings is passed with no changes, so no page layout is set here.
            Dim pageSetup As New PageSettings
            cashierPrinter.PrinterName = Frm_Main.Printer_Cashier
            '' Printing to the printer
            crReportDocument.PrintToPrinter(cashierPrinter, pageSetup, False)

            ' The print document is released before the form closes. Calling Me.Close inside Load
            ' ends the form as soon as printing succeeds.
            crReportDocument.Close()
            crReportDocument.Dispose()
            Me.Close()

        Catch ex As Exception
            ' This check is needed because the failure can happen in the constructor, leaving
            ' crReportDocument as Nothing.
            If crReportDocument IsNot Nothing Then
                crReportDocument.Close()
                crReportDocument.Dispose()
            End If

            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()

        End Try

    End Sub
End Class
