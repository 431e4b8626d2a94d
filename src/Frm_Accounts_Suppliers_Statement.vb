' Shows a supplier statement. On load, it fills the reference drop-down with each distinct
' Reference from SUPPLIER_STATEMENT. The search button lists statement rows, joined to supplier
' names, for a date range, optionally narrowed to the chosen reference. Both handlers share the
' form-level connection, command and adapter fields, rebuilding the command and adapter before
' use. The load handler creates the connection that the search reuses, so it must run first.
' Results go into the DG grid, whose columns are then sized by position.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Accounts_Suppliers_Statement
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public Receiver As String
    Public email As String
    Private Sub Frm_Accounts_Suppliers_Statement_Load(sender As Object, e As EventArgs) Handles Me.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection()
        ' The connection string is whatever appSettings entry comes first in the config file, so
        ' entry order there matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Source.Items.Clear()
        sql = " select Distinct Reference FROM SUPPLIER_STATEMENT order by Reference asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable()
        Try
            con.Open()
            ' Fill finds the connection already open and leaves it open, so the Finally block is
            ' what closes it, even if either call throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG_DROP.DataSource = dt

        Try
            Dim i As Integer
            i = 0

            ' Reads the DG_DROP grid cell by cell and stops when i reaches Rows.Count - 1, so the
            ' last grid row is not added. Any exception, such as a Nothing cell value, ends the
            ' loop silently and keeps the items added so far.
            Do
                CB_Source.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1

        Catch


        End Try
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click


        ' Suppliers are joined by s.id = ss.s_id. The dollar columns are renamed for display,
        ' while the gram columns keep their names.
        sql = " select s.Name,ss.Entry_date ,ss.Reference,ss.R_ID as [REF#],DEBIT_DOLLAR as [DEBIT MONEY],
CREDIT_DOLLAR as [CREDIT MONEY],BALANCE_BEFORE_DOLLAR as [BALANCE BEFORE MONEY],BALANCE_AFTER_DOLLAR as [BALANCE AFTER MONEY],
DEBIT_GRAMS,CREDIT_GRAMS,BALANCE_BEFORE_GRAMS,BALANCE_AFTER_GRAMS,ss.Remarks
                from SUPPLIER_STATEMENT ss, Suppliers s 
                where s.id=ss.s_id
and ss.Entry_DATE between @From and @To  "


        ' The same empty-text test guards adding @Ref below; keep the two in step.
        If Not CB_Source.Text = "" Then
            sql += " and ss.Reference =@Ref "
        End If


        ' Rows come back in ss.ID order rather than Entry_date order.
        sql += "ORDER BY ss.ID ASC "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' Widens the end date to its last second, e.g. a To of 5 March becomes 5 March 23:59:59,
        ' so that day's entries are included.
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        If Not CB_Source.Text = "" Then
            cmd.Parameters.AddWithValue("@Ref", CB_Source.Text)
        End If
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable()
        Try
            con.Open()
            ' Fill leaves the already open connection open, so the Finally block closes it, even
            ' if either call throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"

            ' Indexes follow the SELECT list order; column 7 keeps its default width.
            DG.Columns(0).Width = 220
            DG.Columns(1).Width = 200
            DG.Columns(2).Width = 200
            DG.Columns(3).Width = 200
            DG.Columns(4).Width = 120
            DG.Columns(5).Width = 120
            DG.Columns(6).Width = 120

            DG.Columns(8).Width = 120
            DG.Columns(9).Width = 120
            DG.Columns(10).Width = 120
            DG.Columns(11).Width = 120
            DG.Columns(12).Width = 200




        End With
    End Sub
End Class
