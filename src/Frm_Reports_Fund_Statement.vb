' Builds a fund statement report. Load fills the employee list and applies account and date-range
' options from Frm_Main. B_Load queries Fund_Statement into the DG grid and sets the
' brought-forward balance. Button4 then copies that grid and its header values into the
' Z_Statement staging tables and opens the print form, so it depends on B_Load having run first.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Fund_Statement
    Dim sql As String
    ''' <summary>
    ''' The connection, command and adapter are shared by all handlers; the connection is created
    ''' once in Load and opened and closed around each command.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Fund_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        CB_Employee.Items.Clear()

        sql = " Select user_name FROM users where delete_Flag='0' 
                order by user_name asc  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Exp As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Exp)
        con.Close()
        DG_TEMP.DataSource = dt_Exp
        ' The stop test uses Rows.Count - 1, so the grid's last row is never added, and any
        ' exception while reading a cell silently ends filling the list.
        Try
            Dim i = 0
            Do
                CB_Employee.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        ' The gold account option appears only when Frm_Main has a gold fund type set.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            CB_Account.Items.Add("Gold " & Frm_Main.Main_Gold_Fund_Type)
        End If
        ' With date-range access OFF, both pickers are locked at their default values.
        If Frm_Main.Rep_Date_Range_Access = "OFF" Then
            DTP_From.Enabled = False
            DTP_TO.Enabled = False
        End If
    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        ' Only Backspace passes, so the account cannot be typed and must be picked from the list.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        If CB_Account.Text = "" Then
            LocalizedMsgBox("Account is mandatory", vbInformation, "")
        Else


            ' The bounds cover whole days: from the start of the DTP_From date to the last second
            ' of the DTP_TO date, using the pickers' text.
            sql = "select  Entry_Date,Name,Source, Action, Account, Debit, Credit,
Balance_Before, Balance_After,Notes,Remarks,Employee from Fund_Statement where entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' 
"
            ' MONEY is a combined view that also includes USD rows; every other account matches
            ' exactly.
            If CB_Account.Text = "MONEY" Then
                sql += " and account in ( 'MONEY', 'USD' ) "
            Else
                sql += " and account = @account "
            End If
            ' An empty employee or source adds no filter, so all of them are included.
            If CB_Employee.Text <> "" Then
                sql += " and Employee = @employee "
            End If

            If CB_Source.Text <> "" Then
                sql += " and Source = @source "
            End If

            sql += " order by id asc"

            cmd = New SqlCommand(sql, con)
            ' All three parameters are added every time, but the query text uses only those whose
            ' clauses were appended above.
            cmd.Parameters.AddWithValue("@account", CB_Account.Text)
            cmd.Parameters.AddWithValue("@employee", CB_Employee.Text)
            cmd.Parameters.AddWithValue("@source", CB_Source.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG.DataSource = DT

            ' A row count of 1 means only the placeholder row, so no entries matched and the
            ' brought-forward box is cleared.
            If DG.RowCount = 1 Then
                T_Brought_Forward.Text = ""
            Else
                ' Column 7 follows the select order, so this is the Balance_Before of the earliest
                ' row by id.
                T_Brought_Forward.Text = DG.Item(7, 0).Value.ToString()

            End If


        End If


    End Sub

    ''' <summary>
    ''' Reads DG and T_Brought_Forward as B_Load left them, so the print data matches the last
    ''' loaded statement.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        ' Both staging tables are emptied so that each print holds only the current statement.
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



        ' One header row holds the account, opening balance and date range.
        sql = "insert into Z_Statement (NAME,Brought_Forward,date_from,date_to) values (@name,@brought_forward,@date_from,@date_to)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@name", CB_Account.Text)
        cmd.Parameters.AddWithValue("@brought_forward", T_Brought_Forward.Text)
        cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
        cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        ' Rows.Count - 1 leaves out the placeholder row; for example, 5 entries give a count of 6,
        ' so i runs from 0 to 4.
        Dim i As Int16 = 0
        Do While i < DG.Rows.Count - 1

            sql = "insert into Z_Statement_DETAILS (Entry_Date,Source,Designation,Debit,Credit,balance_after,Notes) values (@entry_date,@source,@designation,@debit,@credit,@balance_after,@notes)"
            cmd = New SqlCommand(sql, con)
            ' The indices follow the select order: 0 Entry_Date, 2 Source, 3 Action (stored as
            ' Designation), 5 Debit, 6 Credit, 8 Balance_After, 9 Notes.
            cmd.Parameters.AddWithValue("@entry_date", DG.Item(0, i).Value.ToString())
            cmd.Parameters.AddWithValue("@source", DG.Item(2, i).Value.ToString().ToUpper())
            cmd.Parameters.AddWithValue("@designation", DG.Item(3, i).Value.ToString().ToUpper())
            cmd.Parameters.AddWithValue("@debit", DG.Item(5, i).Value.ToString())
            cmd.Parameters.AddWithValue("@credit", DG.Item(6, i).Value.ToString().ToUpper())
            cmd.Parameters.AddWithValue("@balance_after", DG.Item(8, i).Value.ToString())
            cmd.Parameters.AddWithValue("@notes", DG.Item(9, i).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            i = i + 1
        Loop

        ' The print form is opened only after both staging tables have been filled.
        Frm_Print_Fund_Statement.Show()


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged

    End Sub
End Class
