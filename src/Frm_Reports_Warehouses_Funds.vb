' Shows a warehouse's fund statement for one account over a date range, optionally narrowed to one
' employee, and copies it into staging tables for printing. The load handler fills the warehouse
' and employee pickers from settings on Frm_Main and from the users table. B_Load_Click turns the
' warehouse name into its ID and fills the grid DG. Button4_Click then reads that grid and the
' brought-forward box, so it depends on B_Load_Click having run first. Every query shares the one
' connection field, which is opened and closed around each command.
Imports System.Data.SqlClient
Public Class Frm_Reports_Warehouses_Funds
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim WH_ID As String

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub Frm_Reports_Warehouses_Funds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection

        ' The connection string is the first entry in the application's appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        ' When the picker is hidden, the default warehouse text set above is still what
        ' B_Load_Click looks up.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        CB_Warehouse.Items.Clear()

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Setting Text again after binding reselects the default warehouse by its displayed name.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        ' When Gen_Update_Warehouse is "OFF", the user stays on the default warehouse.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Employee.Items.Clear()
        sql = " Select user_name FROM users where delete_Flag='0' 
                order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' User names go through the hidden grid DG_TEMP and are then copied into the employee
        ' list. The loop stops when x reaches Rows.Count - 1. If no users are found, reading row 0
        ' throws, and the empty Catch leaves the list empty.
        DG_TEMP.DataSource = dt
        Try
            Dim x As Integer = 0
            Do
                CB_Employee.Items.Add(DG_TEMP.Item(0, x).Value.ToString)
                x = x + 1
            Loop Until x = DG_TEMP.Rows.Count - 1
        Catch

        End Try


        ' With date-range access off, the report uses whatever dates the pickers start with.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If


    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        ' Only backspace (code 8) gets through, so an account can be cleared but not typed; it
        ' must be picked from the list.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Public Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        If CB_Account.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Account is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Warehouse.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        sql = "Select ID from setup_Warehouses where warehouse=@warehouse and delete_Flag ='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Takes the ID from the first matching warehouse row; if nothing matches, this line
        ' throws.
        WH_ID = dt.Rows(0).ItemArray(0).ToString
        ' The MONEY account covers entries recorded as either USD or MONEY. @account is still
        ' added below, but this query text does not use it.
        If CB_Account.Text = "MONEY" Then
            sql = "select  Entry_Date,Name,Source, Action , Account, Debit, Credit,
        Balance_Before, Balance_After,Notes,Remarks,Employee  from Warehouse_Fund_Statement
        where entry_date between @date_from and @date_to
        and account in ('USD','MONEY') and WH_ID=@wh_id "
            ' The employee filter is added only when an employee is chosen, although @employee is
            ' always supplied.
            If CB_Employee.Text <> "" Then

                sql = sql & " and Employee =@employee "
            End If
            ' Ordering by id puts the earliest entry in row 0, which supplies the brought-forward
            ' balance.
            sql = sql & " order by id asc"
        Else
            sql = "select  Entry_Date,Name,Source, Action , Account, Debit, Credit,
        Balance_Before, Balance_After,Notes,Remarks,Employee  from Warehouse_Fund_Statement
        where entry_date between @date_from and @date_to
        and account = @account and WH_ID=@wh_id"
            If CB_Employee.Text <> "" Then
                sql = sql & " and Employee =@employee "
            End If
            sql = sql & " order by id asc"
        End If
        cmd = New SqlCommand(sql, con)
        ' The picker dates plus these times widen the range to whole days, so BETWEEN
        ' includes every entry on both end dates.
        cmd.Parameters.AddWithValue("@date_from", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@date_to", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@account", CB_Account.Text)
        cmd.Parameters.AddWithValue("@wh_id", WH_ID)
        cmd.Parameters.AddWithValue("@employee", CB_Employee.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dtt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dtt

        ' Source is hidden in the grid, but Button4_Click still copies it into the details table.
        DG.Columns("Source").Visible = False
        ' A row count of 1 is only the blank new row, meaning nothing matched. In that case the
        ' brought-forward box is cleared.
        If DG.RowCount = 1 Then
            Me.T_Brought_Forward.Clear()
        Else
            ' Column index 7 is the eighth selected column, Balance_Before, read from the first listed
            ' entry.
            Me.T_Brought_Forward.Text = DG.Item(7, 0).Value.ToString
        End If

    End Sub

    ''' <summary>
    ''' Empties both staging tables, then writes one header row followed by one detail row per grid
    ''' entry. The header dates have no time part.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        sql = " Truncate table Z_Statement "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " Truncate table Z_Statement_DETAILS "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = "insert into Z_Statement (NAME,Brought_Forward,date_from,date_to) values (@name,@brought_forward,@date_from,@date_to)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@name", Me.CB_Account.Text)
        cmd.Parameters.AddWithValue("@brought_forward", Me.T_Brought_Forward.Text)
        cmd.Parameters.AddWithValue("@date_from", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@date_to", Me.DTP_TO.Value.Date)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' As when loading, the blank new row is skipped.
        Dim i As Integer = 0
        ' Grid columns copied are 0 Entry_Date, 2 Source, 3 Action (stored as Designation), 5
        ' Debit, 6 Credit, 8 Balance_After and 9 Notes. Name, Account, Balance_Before, Remarks and
        ' Employee are not copied.
        Do While i < DG.Rows.Count - 1
            sql = "insert into Z_Statement_DETAILS (Entry_Date,Source,Designation,Debit,Credit,balance_after,Notes) values (@entry_date,@source,@designation,@debit,@credit,@balance_after,@notes)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@entry_date", DG.Item(0, i).Value.ToString)
            cmd.Parameters.AddWithValue("@source", DG.Item(2, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@designation", DG.Item(3, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@debit", DG.Item(5, i).Value.ToString)
            cmd.Parameters.AddWithValue("@credit", DG.Item(6, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@balance_after", DG.Item(8, i).Value.ToString)
            cmd.Parameters.AddWithValue("@notes", DG.Item(9, i).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1
        Loop
        ' The print form opens only after every detail row has been inserted.
        Frm_Print_Fund_Statement.Show()

    End Sub

    ''' <summary>
    ''' Closes the form without changing any data.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
End Class
