' Prints the receipt for Frm_Main's current counter on the cashier printer, and shows an on-screen
' preview instead if printing fails. The load handler applies the main form's language and layout,
' fills a DataView from the receipt header and detail tables, and hands it to two reports: a
' Crystal report file loaded from disk and the typed report in objXrpFilter. A successful print
' closes the form at once. On any exception the typed report is shown in CrystalReportViewer1
' instead, and the closing handler releases it.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms


Public Class Frm_Print_RV_Receipt
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_RV_Manager_DS
    Dim con As SqlConnection

    Public receiver As String

    Private Sub Frm_Print_RV_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        '===================================================
        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, so the connection string must stay
        ' first in the config file.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        '===================================================

        Dim RV_Manager_DT As New SqlDataAdapter
        Dim RV_Manager_DT_2 As New SqlDataAdapter

        RV_Manager_DT.SelectCommand = New SqlCommand
        RV_Manager_DT.SelectCommand.Connection = con
        ' With no join clause, every header row with the counter is paired with every detail row
        ' that has it; one header and two details give two rows.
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
            rept.Load(Frm_Main.Crystal_Report & "CR_RV_Manager_DS.rpt")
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


    ''' <summary>
    ''' The viewer is detached before objXrpFilter is closed and disposed, so it no longer holds the
    ''' report being released.
    ''' </summary>
    Private Sub Frm_Print_RV_Receipt_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
