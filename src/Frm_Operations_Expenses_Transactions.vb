Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The expense entries of a period; Print shows them through Frm_Print_Expense_Transaction, which
''' runs sql2 as it is.
''' </summary>
Public Class Frm_Operations_Expenses_Transactions
    Dim con As SqlConnection
    Dim adp As SqlDataAdapter
    Public sql2 As String

    Private Sub Frm_Operations_Expenses_Transactions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The dates come from the pickers, not typed text, and are written into sql2 for the print form.
        sql2 = "select e.E_ID, e.Value_Date, e.Expense_Type, o.Name as [Account], e.Amount_USD, e.Amount_LBP, e.Rate, e.Total,
                e.Remarks, e.Warehouse, e.Modified_By from Expenses e left join Other_Accounts o on o.ID=e.S_ID
                where e.Delete_Flag='0' and e.Value_Date between '" & DTP_From.Value.ToString("yyyy-MM-dd") & " 00:00:00' and '" &
                DTP_TO.Value.ToString("yyyy-MM-dd") & " 23:59:59' order by e.Value_Date asc"
        adp = New SqlDataAdapter(New SqlCommand(sql2, con))
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        B_Search_Click(Nothing, Nothing)
        Frm_Print_Expense_Transaction.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
