' Builds a gold purchase report for one entry date and counter, sends a copy to the cashier
' printer and then closes itself, falling back to an on-screen preview if printing fails. Callers
' set Entry_Date before the form loads, and the Load handler reads the counter from Frm_Main. Load
' fills a DataView with detail rows and binds it to objXrpFilter, together with a one-row table of
' totals from a second query. Export_Pdf and the closing handler both work on that same
' objXrpFilter.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.IO
Imports System.Configuration
Public Class Frm_Print_Gold_Purchase_Dynamic

    Public InvoiceID As String
    Public GP_ID As String
    Public file_name_dir As String
    Public Email As String
    Public Email_Flag As String
    Public Bulk_ID As String
    Public Total_SMS As String
    ''' <summary>
    ''' Compared against GPD.Entry_Date in both queries. If it is Nothing, the empty string is sent
    ''' instead.
    ''' </summary>
    Public Entry_Date As String

    Dim objDataView As DataView
    ''' <summary>
    ''' This is the preview report that Export_Pdf writes out. The FormClosing handler closes and
    ''' disposes it.
    ''' </summary>
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection

    Private Sub B_EXPORT_Click_1(sender As Object, e As EventArgs) Handles B_EXPORT.Click
        Export_Pdf()
        ' Opens the invoice folder in the shell. It does not open the exported file.
        Process.Start(Frm_Main.Invoice_Directory)
    End Sub

    Private Sub Frm_Print_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so the order of entries in
        ' the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        da.SelectCommand = New SqlCommand()
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select GPD.*,D.*,C.Name,C.Mobile,GP.Modified_By,(GPD.Buying_Price+GPD.Other_Buying_Price) as [Total_Price],
Gp.Buying_Price as [Total],C.Address,C.State,C.Town,C.Country,C.MOF
From Gold_Purchase_Details GPD ,Display D, Clients C,Gold_Purchase GP
Where C.ID=GPD.C_ID
and GP.ID=GPD.GP_ID  and GPD.Delete_Flag='0' and GPD.Entry_Date=@Entry_Date and GPD.Counter =@Counter"
        da.SelectCommand.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        da.SelectCommand.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        Dim ds As New DataSet3

        da.Fill(ds, "Gold_Purchase")
        objDataView = New DataView(ds.Tables("Gold_Purchase"))
        ' The report path is the Location column plus the Gold_Purchase column, both from the
        ' first row of Frm_Main.ds_CrystalReports.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Gold_Purchase"))
        objXrpFilter.SetDataSource(objDataView)

        Dim totalGoldWeight As String
        Dim totalGoldBuyingPrice As String
        Dim str_total_weight As String = "Select sum(GPD.Buying_Price+GPD.Other_Buying_Price),Sum(Weight)
                From Gold_Purchase_Details GPD ,Display D, Clients C,Gold_Purchase GP
            Where C.ID=GPD.C_ID
                and GP.ID=GPD.GP_ID  and GPD.Delete_Flag='0' 
            and GPD.Entry_Date=@Entry_Date 
            and GPD.Counter =@Counter"

        Dim Sqle As New SqlCommand(str_total_weight, con)
        Sqle.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        Sqle.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        Dim adp_Totals As New SqlDataAdapter(Sqle)
        Dim dt_Totals As New DataTable

        con.Open()
        ' Fill below opens no connection of its own here because con is already open. It is closed
        ' right after.
        adp_Totals.SelectCommand.ExecuteNonQuery()
        adp_Totals.Fill(dt_Totals)
        con.Close()
        ' An aggregate with no GROUP BY returns one row. If no details match, both sums are NULL,
        ' and converting DBNull to String throws. The Catch then sets both totals to "0".
        Try

            If dt_Totals.Rows.Count > 0 Then
                ' Column 1 is Sum(Weight) and column 0 is the price sum, which is the reverse of
                ' the SELECT order.
                totalGoldWeight = dt_Totals.Rows(0).ItemArray(1)
                totalGoldBuyingPrice = dt_Totals.Rows(0).ItemArray(0)

            Else

                totalGoldWeight = "0"
                totalGoldBuyingPrice = "0"
            End If
        Catch
            totalGoldWeight = "0"
            totalGoldBuyingPrice = "0"
        End Try

        Dim table As New DataTable
        table.Columns.Add("totalCash", GetType(String))

        table.Columns.Add("totalGold", GetType(String))

        ' Row values follow the column order: the price sum goes into totalCash and the weight
        ' into totalGold.
        table.Rows.Add(totalGoldBuyingPrice, totalGoldWeight)

        objXrpFilter.Database.Tables("DataTableHavingTotalValuesOfCashReport").SetDataSource(table)
        objXrpFilter.Database.Tables("DataTableHavingTotalValuesOfCashReport").SetDataSource(table)

        CrystalReportViewer1.ReportSource = objXrpFilter

        Dim Crp As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' This prints a second report file to Frm_Main.Printer_Cashier, bound to the same rows.
        ' The totals table is bound only to objXrpFilter, not to this copy.
        Try
            'my code starts here
            Crp.Load(Frm_Main.Crystal_Report + "CR_Gold_Purchase.rpt")

            Crp.SetDataSource(objDataView)
            Crp.Refresh()
            '' For Print
            Dim PD As New PrinterSettings
            Dim PS As New PageSettings
            PD.PrinterName = Frm_Main.Printer_Cashier
            Crp.PrintToPrinter(PD, PS, False)
            Crp.Close()
            Crp.Dispose()
            ' Closing from inside Load means that when printing succeeds, the preview is never
            ' shown.
            Me.Close()


            'my code ends here
        Catch
            ' If any step of printing fails, the form stays open and shows objXrpFilter instead.
            CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()
            Crp.Close()
            Crp.Dispose()
        End Try

    End Sub

    Public Sub Export_Pdf()
        file_name_dir = Frm_Main.Invoice_Directory

        If Not Directory.Exists(file_name_dir) Then

            Directory.CreateDirectory(file_name_dir)
        End If

        ' Invoice_Directory is joined with no separator added, so it must end with one. The
        ' timestamp has one-second resolution, so two exports within the same second get the same
        ' file name.
        file_name_dir &= "GOLD_PURCHASE_" & DateAndTime.Now.ToString("yyyyMMddHHmmss") & ".pdf"
        objXrpFilter.ExportToDisk(ExportFormatType.PortableDocFormat, file_name_dir)

    End Sub

    Private Sub Frm_Print_Gold_Purchase_Dynamic_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If objXrpFilter IsNot Nothing Then
            objXrpFilter.Close()
            objXrpFilter.Dispose()
        End If
    End Sub

End Class
