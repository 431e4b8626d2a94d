' Shows a client statement report in a Crystal viewer. On load, it reads statement header, detail,
' display-line and logo columns into the typed DataSet3. It binds them through a DataView to a
' report file named in Frm_Main's settings table. The report document is created with the form and
' released when the form closes, after the viewer lets go of it.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Print_Client_Statement

    Public Email As String
    Public receiver As String

    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument
    Dim con As SqlConnection
    Dim file_name_dir As String
    Public Gift As String
    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Frm_Print_Client_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Reads the connection string from the first appSettings entry by position.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim da As New SqlDataAdapter
        Dim da2 As New SqlDataAdapter
        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        ' A cross join of four tables gives the product of their row counts. For example, one
        ' Display row, one Logo row, one Z_Statement row and twenty detail rows give twenty rows,
        ' each repeating the header and logo columns.
        da.SelectCommand.CommandText = "SELECT  Display.Line1, Display.Line2, Display.Line3, Display.Consignment_Line1, Display.Consignment_Line2, Logo.Logo_Small, Logo.Logo_Big, Z_Statement.Client_ID, Z_Statement.Company, Z_Statement.NAME, 
                         Z_Statement.Account_Balance, Z_Statement.Account_Balance_Gold, Z_Statement.Balance, Z_Statement.Balance_G, Z_Statement.Date_From, Z_Statement.Date_To, Z_Statement.C_ID, Z_Statement.R_ID, 
                         Z_Statement.Brought_Forward, Z_Statement.remarks, Z_Statement_Details.Entry_Date, Z_Statement_Details.INV_REC, Z_Statement_Details.Debit, Z_Statement_Details.Credit, 
                         Z_Statement_Details.Balance_after, Z_Statement_Details.Debit_G, Z_Statement_Details.Credit_G, Z_Statement_Details.Balance_after_G, Z_Statement_Details.source, Z_Statement_Details.Designation, 
                         Z_Statement_Details.Notes
                FROM  Display CROSS JOIN
                         Logo CROSS JOIN
                         Z_Statement CROSS JOIN
                         Z_Statement_Details"

        Dim ds As New DataSet3
        ' The table name must match the one the DataView reads on the next line, or the view gets
        ' nothing.
        da.Fill(ds, "Client_Statement")
        objDataView = New DataView(ds.Tables("Client_Statement"))
        ' The folder and file name are joined with no separator, so Location must end with one.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + Frm_Main.ds_CrystalReports.Rows(0)("Client_Statement"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Client_Statement_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
