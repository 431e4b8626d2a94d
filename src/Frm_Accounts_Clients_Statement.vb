' Shows, in a grid, every client statement row whose entry date falls in a chosen range, together
' with the client's name. Load prepares the connection that the search click uses later. Fill
' opens and closes that connection itself.
Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The statement lines of all clients in a period (the clients' counterpart of
''' Frm_Accounts_Suppliers_Statement).
''' </summary>
Public Class Frm_Accounts_Clients_Statement
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Accounts_Clients_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the order of the entries in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Rows are sorted by statement ID rather than by date or client, so rows of different
        ' clients interleave.
        sql = "select c.Name, cs.Entry_Date, cs.Reference, cs.R_ID as [REF#], cs.Debit, cs.Credit, cs.Balance_Before, cs.Balance_After,
                cs.Debit_Grams, cs.Credit_Grams, cs.Balance_Before_Grams, cs.Balance_After_Grams, cs.Remarks
                from Client_Statement cs, Clients c where c.ID=cs.C_ID and cs.Entry_Date between @From and @To order by cs.ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' The end bound is 23:59:59 on the To date, so choosing the same day in both pickers
        ' returns that whole day.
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
