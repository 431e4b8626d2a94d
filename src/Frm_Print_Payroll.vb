' Loads one payroll record for a single employee and payroll period and shows it in a Crystal
' Reports viewer. The caller sets P_ID, PD_ID and U_ID before the form is shown. The Load handler
' uses them as query parameters, fills a typed data set and binds the rows to the CR_Payroll
' report. The report lives as long as the form and is released in the FormClosed handler.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource.ExportDirector
Public Class Frm_Print_Payroll
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Payroll
    Dim con As SqlConnection
    Public receiver As String
    Public P_ID, PD_ID, A_ID, U_ID As String

    Private Sub Frm_Print_Payroll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim cmd As New SqlDataAdapter
        Dim adp As New SqlDataAdapter
        cmd.SelectCommand = New SqlCommand
        cmd.SelectCommand.Connection = con
        ' The left outer join keeps a payroll detail that has no earnings or deduction lines as
        ' one row with null line columns. A detail with three such lines yields three rows, each
        ' repeating the employee and period columns. The Expr aliases keep repeated names such as
        ' ID and Delete_Flag distinct in the filled table.
        cmd.SelectCommand().CommandText = "
SELECT U.User_Name, U.Password, U.Access_Right, U.ID, U.code, U.ThumbImp, U.mobile, U.Rate_Hour, U.Annual_Leave, U.Emergency_Contact, U.Remarks, U.Active_Date, U.Delete_Flag, U.Delete_User, U.Delete_Date, U.Image_File_Directory, U.Image_File_name, U.First_Name, 
             U.Last_Name, U.Warehouse, U.DOB, U.SSN, U.Job_Title, U.Phone_Number, U.Email, U.Basic_Salary, U.Hour_Month, U.Overtime_Flag, U.Overtime_Rate_Hour, U.Generate_Salary_Flag, U.A_ID, PD.ID AS Expr1, PD.Entry_Date, PD.Delete_Flag AS Expr2, 
             PD.Delete_Date AS Expr3, PD.Delete_User AS Expr4, PD.modified_By, PD.Status, PD.U_ID, PD.P_ID, PD.Basic_Salary AS Expr5, PD.Rate_Hour AS Expr6, PD.Hour_Month AS Expr7, PD.Overtime_Flag AS Expr8, PD.Overtime_Rate_Hour AS Expr9, PD.Working_Hours, 
             PD.Total_Earnings, PD.Total_Deductions, PD.Total_Net, PD.Last_Modified, PD.E_ID, PDED.ID AS Expr10, PDED.Entry_Date AS Expr11, PDED.Delete_Flag AS Expr12, PDED.Delete_Date AS Expr13, PDED.Delete_User AS Expr14, PDED.modified_By AS Expr15, 
             PDED.U_ID AS Expr16, PDED.P_ID AS Expr17, PDED.PD_ID, PDED.Amount, PDED.Type, PDED.Action, PM.ID AS Expr18, PM.Month, PM.Year, PM.Entry_Date AS Expr19, PM.Delete_Flag AS Expr20, PM.Delete_Date AS Expr21, PM.Delete_User AS Expr22, 
             PM.modified_By AS Expr23
FROM   Users AS U INNER JOIN
             Payroll_Details AS PD LEFT OUTER JOIN
             Payroll_Details_Earnings_Deductions AS PDED ON PD.ID = PDED.PD_ID ON U.ID = PD.U_ID INNER JOIN
             Payroll_Main AS PM ON PD.P_ID = PM.ID
            and PD.ID =@PD_ID 
            and U.ID =@U_ID 
            and PM.ID =@P_ID 
    "
        ' All three IDs must be assigned before Load runs, because calling Trim on an unset string
        ' throws.
        cmd.SelectCommand.Parameters.AddWithValue("@PD_ID", PD_ID.Trim)
        cmd.SelectCommand.Parameters.AddWithValue("@U_ID", U_ID.Trim)
        cmd.SelectCommand.Parameters.AddWithValue("@P_ID", P_ID.Trim)
        Dim ds As New DataSet2
        ' Fill opens the closed connection for the query and closes it again, so the connection is
        ' not opened here.
        cmd.Fill(ds, "Payroll")

        objDataView = New DataView(ds.Tables("Payroll"))

        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub


    Private Sub Frm_Print_Payroll_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer refers to the report while the report is
        ' closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub
End Class
