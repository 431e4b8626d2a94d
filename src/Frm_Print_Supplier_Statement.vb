' Shows a supplier statement in the viewer, using a report file whose path is read at run time
' instead of an embedded report class. Load translates the form and its hover texts, then reads
' statement header, detail, display and logo columns into one flat table. It then loads the .rpt
' named in the first row of the main form's report table and binds the table to it. FormClosed
' detaches and releases the report.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Supplier_Statement

    Dim objDataView As DataView
    ''' <summary>
    ''' A plain ReportDocument, so the layout comes from whichever .rpt file Load points it to.
    ''' </summary>
    Dim objXrpFilter As New CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private con As SqlConnection
    Public Email As String
    Public receiver As String
    Public Gift As String
    Dim file_name_dir As String
    Private Sub Frm_Print_Supplier_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim sda As New SqlDataAdapter
        Dim sda2 As New SqlDataAdapter
        sda.SelectCommand = New SqlCommand
        sda.SelectCommand.Connection = con
        ' CROSS JOIN pairs every row of each table with every row of the others, so Display, Logo
        ' and Z_Statement values repeat on each detail line; with one row in each of those three
        ' tables, five detail rows give five result rows.
        sda.SelectCommand.CommandText = "SELECT  Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Line1, Display.Consignment_Line2, Logo.Logo_Small, Logo.Logo_Big, Z_Statement.Client_ID, Z_Statement.Company, Z_Statement.NAME, 
                         Z_Statement.Account_Balance, Z_Statement.Account_Balance_Gold, Z_Statement.Balance, Z_Statement.Balance_G, Z_Statement.Date_From, Z_Statement.Date_To, Z_Statement.C_ID, Z_Statement.R_ID, 
                         Z_Statement.Brought_Forward, Z_Statement.remarks, Z_Statement_Details.Entry_Date, Z_Statement_Details.INV_REC, Z_Statement_Details.Debit, Z_Statement_Details.Credit, 
                         Z_Statement_Details.Balance_after, Z_Statement_Details.Debit_G, Z_Statement_Details.Credit_G, Z_Statement_Details.Balance_after_G, Z_Statement_Details.source, Z_Statement_Details.Designation, 
                         Z_Statement_Details.Notes
                FROM  Display CROSS JOIN
                         Logo CROSS JOIN
                         Z_Statement CROSS JOIN
                         Z_Statement_Details"

        Dim objDataSet As New DataSet3
        ' This table name must match the one read back on the next line.
        sda.Fill(objDataSet, "Supplier_Statement")
        objDataView = New DataView(objDataSet.Tables("Supplier_Statement"))

        ' The path is the Location column followed by the Supplier_Statement column of row 0; if
        ' that table is empty, Rows(0) fails before any report loads.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Supplier_Statement"))
        ' Bound after Load, which brings in the report definition that the data attaches to.
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Supplier_Statement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub


End Class
