' Loads supplier statement data and tries to print it straight to the cashier printer, showing it
' on screen if that fails. The Load handler fills a DataView from the statement tables and binds
' it to two reports: the report object held in a field, and a report file loaded from disk. It
' prints the file-based report to the printer named by Frm_Main.Printer_Cashier and then closes
' the form. If any step of that attempt throws, the field report is shown in CrystalReportViewer1
' instead, and FormClosed later detaches and disposes it.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports System.Configuration
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class Frm_Print_Supplier_Statement_Thermal
    Dim objDataView As DataView
    ''' <summary>
    ''' Created with the form, shown only on the fallback path and released in FormClosed.
    ''' </summary>
    Dim objXrpFilter As New CR_Supplier_Statement_Thermal 'Report Name
    Dim con As SqlConnection 'Connection Name
    Public receiver As String
    Private Sub Frm_Print_Supplier_Statement_Thermal_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        con = New SqlClient.SqlConnection

        ''Connection to DB
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim daSA As New SqlDataAdapter
        Dim dsSA As New SqlDataAdapter

        'Sql Statement For Report
        daSA.SelectCommand = New SqlCommand

        daSA.SelectCommand.Connection = con
        ' With no join condition, each row of every table is paired with each row of the others;
        ' one row each in Display, Logo and Z_Statement gives one result row per
        ' Z_Statement_Details row.
        daSA.SelectCommand.CommandText = "SELECT  Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Line1, Display.Consignment_Line2, Logo.Logo_Small, Logo.Logo_Big, Z_Statement.Client_ID, Z_Statement.Company, Z_Statement.NAME, 
                         Z_Statement.Account_Balance, Z_Statement.Account_Balance_Gold, Z_Statement.Balance, Z_Statement.Balance_G, Z_Statement.Date_From, Z_Statement.Date_To, Z_Statement.C_ID, Z_Statement.R_ID, 
                         Z_Statement.Brought_Forward, Z_Statement.remarks, Z_Statement_Details.Entry_Date, Z_Statement_Details.INV_REC, Z_Statement_Details.Debit, Z_Statement_Details.Credit, 
                         Z_Statement_Details.Balance_after, Z_Statement_Details.Debit_G, Z_Statement_Details.Credit_G, Z_Statement_Details.Balance_after_G, Z_Statement_Details.source, Z_Statement_Details.Designation, 
                         Z_Statement_Details.Notes
                         FROM  Display CROSS JOIN
                         Logo CROSS JOIN
                         Z_Statement CROSS JOIN
                         Z_Statement_Details"


        Dim ds As New DataSet2
        ' The adapter opens and closes the connection itself during Fill.
        daSA.Fill(ds, "Clients_MS_DT") '1 Dt 1 Table
        objDataView = New DataView(ds.Tables("Clients_MS_DT"))

        objXrpFilter.SetDataSource(objDataView)


        Dim R As New CrystalDecisions.CrystalReports.Engine.ReportDocument 'The Report I would like to print
        Try


            ' The folder value is joined to the file name with no separator added, so it must
            ' already end with one.
            R.Load(Frm_Main.Crystal_Report & "CR_Supplier_Statement_Thermal.rpt")




            R.SetDataSource(objDataView)
            R.Refresh()

            Dim pSetting As New Printing.PrinterSettings '<--- Printer
            Dim pageSettings As New PageSettings
            pSetting.PrinterName = Frm_Main.Printer_Cashier
            R.PrintToPrinter(pSetting, pageSettings, False)
            ' Closing here still lets the Finally block run before Load returns.
            Me.Close()

        Catch ex As Exception 'CRYSTAL REPORT 
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
        Finally
            ' Runs after both success and failure, so the disk-loaded report is released either
            ' way.
            R.Close()
            R.Dispose()
        End Try


    End Sub

    Private Sub Frm_Print_Supplier_Statement_Thermal_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached before its report is disposed, so it does not hold a closed
        ' report.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
