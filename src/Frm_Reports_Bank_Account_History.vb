' Shows a bank account history report filtered by a date range and by an optional warehouse and
' account. On load, the form sets up the warehouse combo and fills the account list. Picking an
' account looks up its ID into A_ID. Button2 builds the report query from the date pickers, the
' warehouse text and A_ID, saves it in QuerySql and binds the result to DG. Every query shares the
' one con field, which is opened and closed around each fill.
Imports System.Data.SqlClient
Public Class Frm_Reports_Bank_Account_History
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    ''' <summary>
    ''' Holds the selected account's ID as text; an empty string means Button2_Click adds no account
    ''' filter.
    ''' </summary>
    Dim A_ID As String
    ''' <summary>
    ''' Holds the last report SQL built by Button2_Click.
    ''' </summary>
    Public QuerySql As String
    Private Sub Frm_Reports_Bank_Account_History_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '------------------------------------
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        '------------------------------------
        con = New SqlConnection
        ' The connection string is read from the first appSettings entry.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        'Check Warehouse
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        'Populate CB_Warehouse
        CB_Warehouse.Items.Clear()
        ' The combo binds to the user's warehouse table and displays its Warehouse column.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString


        A_ID = ""
        'Fill Combo box
        CB_Account.Items.Clear()
        sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        ' DG_Drop serves as an intermediate grid for reading query results cell by cell.
        DG_Drop.DataSource = DT
        Try
            Dim x As Integer = 0
            ' Copies column 0 into CB_Account, stopping when x reaches Rows.Count - 1; any
            ' exception ends the loop silently.
            Do
                CB_Account.Items.Add(DG_Drop.Item(0, x).Value.ToString())
                x += 1
            Loop Until x = DG_Drop.Rows.Count - 1
        Catch ex As Exception
        End Try
        'Report Date Range Check Access
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub
    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        ' Only Backspace passes through and every other typed key is swallowed, so an account can
        ' be picked from the list or its text deleted, but not typed.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        'get A_ID
        Try
            sql = " Select ID from Setup_accounts where account =@account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Drop.DataSource = DT
            ' Takes the first matching ID; if no row matches, the bare Catch below clears A_ID.
            A_ID = DG_Drop.Item(0, 0).Value.ToString
        Catch ex As Exception When TypeOf ex Is SqlException OrElse TypeOf ex Is InvalidOperationException
            If con.State <> ConnectionState.Closed Then con.Close()
            A_ID = ""
            MsgBox(ex.Message)
        Catch
            A_ID = ""
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clearing the account text removes the account filter.
        If CB_Account.Text = "" Then A_ID = ""
        ' The range runs from 00:00:00 on the From day to 23:59:59 on the To day in invariant
        ' yyyy-MM-dd format, so equal From and To dates cover that whole day.
        sql = "SELECT B.ID, SA.Account, B.Entry_Date, B.Debit, B.Credit, B.Balance_Before,
            B.Balance_After, B.Reference, B.R_ID,B.Warehouse,B.Remarks,B.Name,B.Employee FROM Bank_History B, Setup_Accounts SA where  B.A_ID = SA.ID  
             and b.entry_date between '" & DTP_From.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "T00:00:00' 
             and '" & DTP_TO.Value.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & "T23:59:59'
           "
        If CB_Warehouse.Text <> "" Then
            ' Doubling single quotes keeps the warehouse name inside one SQL string literal.
            sql &= " And Warehouse='" & CB_Warehouse.Text.Replace("'", "''") & "' "
        End If
        If A_ID <> "" Then
            sql &= " and SA.id='" & A_ID & "' "
        End If
        sql &= " order by b.id asc"
        QuerySql = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        ' Finally closes the connection even if the fill throws; the exception still propagates,
        ' and DG is then left unchanged.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        DG.DataSource = DT
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Print_Bank_Acount_History.Show()
    End Sub
End Class
