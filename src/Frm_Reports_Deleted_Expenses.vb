' Lists soft-deleted expenses whose deletion falls in a chosen period, together with the user who
' deleted them. Load prepares the connection, and the search binds its result directly to the
' grid.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Expenses deleted in a period, with who deleted them.
''' </summary>
Public Class Frm_Reports_Deleted_Expenses
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Deleted_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The window filters on Delete_Date, not Value_Date, so an old expense deleted within the
        ' period still appears. The LEFT JOIN keeps expenses whose S_ID matches no account, with
        ' Account left empty.
        sql = "select e.E_ID, e.Value_Date, e.Expense_Type, o.Name as [Account], e.Amount_USD, e.Amount_LBP, e.Rate, e.Total, e.Remarks,
                e.Warehouse, e.Delete_Date, e.Delete_User
                from Expenses e left join Other_Accounts o on o.ID=e.S_ID
                where e.Delete_Flag='1' and e.Delete_Date between @From and @To order by e.Delete_Date asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
