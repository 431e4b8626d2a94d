' Prints the gold purchase details for one entry date and the current counter to the cashier
' printer, or falls back to an on-screen viewer if printing fails. Load first sums purchase prices
' and weights into a one-row table bound to a sub-table of the embedded report. It then fills the
' detail rows into a DataView bound to that same report. Next it loads a report file from
' Frm_Main.Crystal_Report, binds the detail view, prints it and closes the form; any exception
' instead shows the embedded report in the viewer.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Gold_Purchase
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Gold_Purchase
    Dim con As SqlConnection
    Public InvoiceID As String
    Public GP_ID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    ''' <summary>
    ''' Read only in Load and sent to both queries as a string. Concatenating with "" turns Nothing
    ''' into an empty string rather than a null parameter.
    ''' </summary>
    Public Entry_Date As String


    Private Sub Frm_Print_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Auto Translate
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Call ControlCustomizer.LayoutConfigFromMain(Me)
        'Data To print
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        'start total cash 
        Dim Total_Weights As String
        Dim Total_Cash As String


        Dim sq As String
        ' Aggregates without GROUP BY, so the result has exactly one row even when nothing
        ' matches, which means dt.Rows(0) below always exists.
        sq = "Select sum(GPD.Buying_Price+GPD.Other_Buying_Price),Sum(Weight)
                From Gold_Purchase_Details GPD ,Display D, Clients C,Gold_Purchase GP
            Where C.ID=GPD.C_ID
                and GP.ID=GPD.GP_ID  and GPD.Delete_Flag='0' 
            and GPD.Entry_Date=@Entry_Date 
            and GPD.Counter =@Counter"

        Dim cmd As New SqlCommand(sq, con)
        cmd.Parameters.AddWithValue("@Entry_Date", "" & Entry_Date)
        cmd.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        Dim adp As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' ItemArray indexes follow the SELECT list: 0 is the cash sum and 1 is the weight sum.
        ' With no matching rows both sums are NULL, and Convert.ToString turns DBNull into an empty string.
        Total_Weights = Convert.ToString(dt.Rows(0).ItemArray(1))
        Total_Cash = Convert.ToString(dt.Rows(0).ItemArray(0))

        ' The column names must match the fields of the report's
        ' DataTableHavingTotalValuesOfCashReport table, which is bound by name below.
        Dim DataTableHavingTotalValuesOfCashReport As New DataTable
        DataTableHavingTotalValuesOfCashReport.Columns.Add("totalCash", GetType(String))
        DataTableHavingTotalValuesOfCashReport.Columns.Add("totalGold", GetType(String))

        DataTableHavingTotalValuesOfCashReport.Rows.Add(Total_Cash, Total_Weights)

            objXrpFilter.Database.Tables("DataTableHavingTotalValuesOfCashReport").SetDataSource(DataTableHavingTotalValuesOfCashReport)
        Dim sql As String
        Dim sdtcmd As New SqlDataAdapter
        Dim dta As New SqlDataAdapter
        sql = "select GPD.*,D.*,C.Name,C.Mobile,GP.Modified_By,(GPD.Buying_Price+GPD.Other_Buying_Price) as [Total_Price],Gp.Buying_Price as [Total]
From Gold_Purchase_Details GPD ,Display D, Clients C,Gold_Purchase GP
Where C.ID=GPD.C_ID
and GP.ID=GPD.GP_ID  and GPD.Delete_Flag='0' and GPD.Entry_Date=@Entry_Date and GPD.Counter =@Counter"

        dta.SelectCommand = New SqlCommand
        dta.SelectCommand.Connection = con
        dta.SelectCommand.CommandText = sql
        dta.SelectCommand.Parameters.AddWithValue("@Entry_Date", "" & Entry_Date)
        dta.SelectCommand.Parameters.AddWithValue("@Counter", "" & Frm_Main.Counter)
        Dim dts As New DataSet3
        dta.Fill(dts, "Gold_Purchase")

        objDataView = New DataView(dts.Tables("Gold_Purchase"))
        objXrpFilter.SetDataSource(objDataView)


        Dim CR_Gold_Purchase As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        Try
            ' The path is built by plain concatenation, so Frm_Main.Crystal_Report must end with a
            ' directory separator. A missing or unreadable file throws and sends control to the
            ' Catch.
            CR_Gold_Purchase.Load(Frm_Main.Crystal_Report & "CR_Gold_Purchase.rpt")
            CR_Gold_Purchase.SetDataSource(objDataView)
            CR_Gold_Purchase.Refresh()
            Dim printerSettings As New System.Drawing.Printing.PrinterSettings
            Dim pageSettings As New System.Drawing.Printing.PageSettings
            printerSettings.PrinterName = Frm_Main.Printer_Cashier
            CR_Gold_Purchase.PrintToPrinter(printerSettings, pageSettings, False)
            CR_Gold_Purchase.Close()
            CR_Gold_Purchase.Dispose()
            ' Closing from Load raises FormClosed, which releases objXrpFilter. On this path the
            ' viewer is never given a source.
            Me.Close()
        Catch
            ' The embedded report already holds both the detail view and the totals table, so it
            ' is shown without fetching data again.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            CR_Gold_Purchase.Close()
            CR_Gold_Purchase.Dispose()
        End Try


    End Sub

    Private Sub Frm_Print_Gold_Purchase_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
