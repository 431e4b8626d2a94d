' Shows the CR_Expense_Transactions report over rows returned by the SQL text held in
' Frm_Operations_Expenses_Transactions.sql2. The form has no query of its own, so that field must
' already hold a complete statement when this form loads. The rows go into the Expenses_Details
' table of DataSet2, then a DataView, then the report shown in the viewer.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Expense_Transaction
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Expense_Transactions = New CR_Expense_Transactions
    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Expense_Transaction_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)

        con = New SqlClient.SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim adp = New SqlClient.SqlDataAdapter
        Dim adp_pay = New SqlClient.SqlDataAdapter

        adp.SelectCommand = New SqlClient.SqlCommand
        With adp.SelectCommand
            .Connection = con

            ' No parameters are added, so any filter values must already be written into sql2.
            .CommandText = Frm_Operations_Expenses_Transactions.sql2

        End With

        Dim ds As New DataSet2
        ' Fill manages the closed connection itself, and the table name must match the lookup
        ' below.
        adp.Fill(ds, "Expenses_Details")

        objDataView = New DataView(ds.Tables("Expenses_Details"))

        objXrpFilter.SetDataSource(objDataView)

        Dim cp As New ReportDocument
        CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
        cp.Close()
        cp.Dispose()
    End Sub
End Class
