Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Builds the cash report from the totals text boxes and payments grid of Frm_Dashboard.
''' </summary>
Public Class Frm_Print_Cash_Dashboard

    Dim con As SqlConnection
    Public receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New ReportDocument

    '*****************  REPORT EXPORT PARAMETERS *****************
    Public file_name_dir As String
    Public SQLQUERY As String
    Public Email As String
    Public Gift As String

    Private Sub Frm_Print_Cash_Dashboard_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Location must end with a path separator.
        objXrpFilter.Load(Frm_Main.ds_CrystalReports.Rows(0)("Location") + "CR_Cash_Dashboard.rpt")   'Load Report 

        Dim count As Integer = 0
        Dim DG_Client_PV As DataGridView

        Dim dt As New DataTable
        dt.Clear()

        ' Names must match the report's Cash_Dashboard table. This table holds exactly one row of
        ' totals.
        dt.Columns.Add("T_Total_USD_Cash", GetType(String))          'Adding Columns to the Datatable with its correct types that the CR report will read
        dt.Columns.Add("T_Total_LBP_Cash", GetType(String))
        dt.Columns.Add("T_Total_USD_Visa", GetType(String))
        dt.Columns.Add("T_Total_LBP_Visa", GetType(String))
        dt.Columns.Add("T_Total_USD_Cheques", GetType(String))
        dt.Columns.Add("T_Total_LBP_Cheques", GetType(String))
        dt.Columns.Add("T_RV_Gold", GetType(String))
        dt.Columns.Add("T_PMT_USD_Cash", GetType(String))
        dt.Columns.Add("T_PMT_LBP_Cash", GetType(String))
        dt.Columns.Add("T_PMT_USD_Cheques", GetType(String))
        dt.Columns.Add("T_PMT_LBP_Cheques", GetType(String))
        dt.Columns.Add("T_PMT_GOLD", GetType(String))
        Dim dt2 As New DataTable
        ' One row per payment, for the Cash_Dashboard_Details table.
        dt2.Columns.Add("C_PV_PMT_Type", GetType(String))
        dt2.Columns.Add("C_PV_USD", GetType(String))
        dt2.Columns.Add("C_PV_Secondary", GetType(String))

        DG_Client_PV = Frm_Dashboard.DG_Client_PV

        'Variables for inserting into CR report variables
        Dim total_USD_Cash As String = Frm_Dashboard.T_Total_USD_Cash.Text
        Dim total_LBP_Cash As String = Frm_Dashboard.T_Total_LBP_Cash.Text
        Dim total_USD_Visa As String = Frm_Dashboard.T_Total_USD_Visa.Text
        Dim total_LBP_Visa As String = Frm_Dashboard.T_Total_LBP_Visa.Text
        Dim total_USD_Cheques As String = Frm_Dashboard.T_Total_USD_Cheques.Text
        Dim total_LBP_Cheques As String = Frm_Dashboard.T_Total_LBP_Cheques.Text
        Dim RV_Gold As String = Frm_Dashboard.T_RV_Gold.Text
        Dim PMT_USD_Cash As String = Frm_Dashboard.T_PMT_USD_Cash.Text
        Dim PMT_LBP_Cash As String = Frm_Dashboard.T_PMT_LBP_Cash.Text
        Dim PMT_USD_Cheques As String = Frm_Dashboard.T_PMT_USD_Cheques.Text
        Dim PMT_LBP_Cheques As String = Frm_Dashboard.T_PMT_LBP_Cheques.Text
        Dim PMT_GOLD As String = Frm_Dashboard.T_PMT_GOLD.Text

        ' Totals are taken as the dashboard text shows them, so its formatting appears in the
        ' report. Values must follow the column order above.
        dt.Rows.Add(total_USD_Cash, total_LBP_Cash, total_USD_Visa, total_LBP_Visa, total_USD_Cheques, total_LBP_Cheques, RV_Gold, PMT_USD_Cash, PMT_LBP_Cash, PMT_USD_Cheques, PMT_LBP_Cheques, PMT_GOLD)         'Adding row to the datatable

        ' Stops at the first row with no Payment_Type. Later rows are left out.
        Do While count < DG_Client_PV.Rows.Count AndAlso DG_Client_PV.Rows(count).Cells("Payment_Type").Value IsNot Nothing             'Read and count untill last entry in the datagridview
            Dim C_PV_PMT_Type As String = DG_Client_PV.Rows(count).Cells("Payment_Type").Value.ToString  'Setting variable value from the datagridview
            ' These grid column names contain spaces, unlike the report columns.
            Dim C_PV_USD As String = DG_Client_PV.Rows(count).Cells("Amount USD").Value.ToString
            Dim C_PV_Secondary As String = DG_Client_PV.Rows(count).Cells("Amount Secondary").Value.ToString

            dt2.Rows.Add(C_PV_PMT_Type, C_PV_USD, C_PV_Secondary)         'Adding row to the datatable

            count = count + 1
        Loop

        ' Both tables are set before the report is given to the viewer.
        objXrpFilter.Database.Tables("Cash_Dashboard").SetDataSource(dt)            'Set datatable variable as report data source
        objXrpFilter.Database.Tables("Cash_Dashboard_Details").SetDataSource(dt2)            'Set datatable variable as report data source
        CrystalReportViewer1.ReportSource = objXrpFilter                         'Set the report as the Crystal Report Viewer source
        CrystalReportViewer1.Refresh()                                           'Refresh
        CrystalReportViewer1.RefreshReport()                                    'Refresh report
    End Sub

    '*****************  REPORT EXPORT TO WORD, EXCEL,...  *****************  
    Sub Export_Report()

        ' Reset on every export because the file name is appended below.
        file_name_dir = "C:\Backoffice\Exports\"           'Setting retrieval folder path
        If (Not System.IO.Directory.Exists(file_name_dir)) Then          'Checking if that folder already exists
            System.IO.Directory.CreateDirectory(file_name_dir)          'if not create it
        End If

        ' Stamp precision is one second, so two exports within one second get the same name.
        file_name_dir += "Cash_Dashboard_" + Now.ToString("yyyyMMddHHmmss") + ".pdf"      'Adding the file name and the extension
        objXrpFilter.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, file_name_dir)   'Exporting the report to PDF
        Process.Start("C:\Backoffice\Exports\")         'Directing to the folder

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click     'Print Button
        Export_Report()
    End Sub

    Private Sub Frm_Print_Cash_Dashboard_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
