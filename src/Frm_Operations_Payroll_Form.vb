' Drives one employee's payroll screen. It loads the type and warehouse lists, computes salary
' earnings from the hour fields, and keeps a list of extra earnings and deductions stored per
' PD_ID, which the user can add to or soft-delete. Totals are built in layers:
' Calculate_Salary_Earnings fills T_Earnings, the two Calculate_Other_* methods sum the stored
' rows, and Calculate_Final_Totals combines them into the net. Saving sets the payroll to
' Finished, creates an expense, credits the net to an Other_Accounts balance and logs a statement
' row, all in one transaction, then prints. Revoking reverses these steps. Every method shares one
' connection and one set of sql/cmd/adp fields, and the caller sets Status and the IDs before the
' form loads.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Payroll_Form
    ''' <summary>
    ''' Read once on Load. "Pending" hides the revoke button. "Finished" switches to reprint mode
    ''' and locks the extra-entries panel and grid. Any other value leaves the controls as designed.
    ''' </summary>
    Public Status As String
    Dim Month As String
    Dim Year As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' PD_ID keys both the Payroll_Details row and its extra entries, A_ID keys the Other_Accounts
    ''' row and E_ID keys the expense. A fresh save replaces E_ID with a newly computed value.
    ''' </summary>
    Public P_ID, PD_ID, A_ID, E_ID, U_ID As String
    ''' <summary>
    ''' Holds the non-deleted extra entries for PD_ID. It is cleared and refilled on every reload
    ''' rather than replaced.
    ''' </summary>
    Public dsE As New DataTable

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Close()
    End Sub

    Private Sub Frm_Operations_Payroll_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        ' Every method opens and closes this shared connection around its own queries, so it must
        ' be closed between calls. Opening an already open SqlConnection throws.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        CB_Type.Items.Clear()
        sql = " select Type FROM Setup_Type  Order by Type asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim myData As New DataTable
        con.Open()
        ' The select runs once here with its result discarded. Fill then runs it again and loads
        ' the rows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myData)
        con.Close()
        Try
            ' An empty result leaves the list empty, and any error while adding items is
            ' swallowed.
            For i = 0 To myData.Rows.Count - 1 Step 1
                CB_Type.Items.Add(myData.Rows(i).ItemArray(0))
            Next
        Catch ex As Exception
        End Try

        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%% WAREHOUSE %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' Only "1" shows the selector. When it is hidden, CB_Warehouse.Text still holds the
        ' default warehouse, and that is the value a save writes into the expense.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        'RULES
        '1. DYNAMIC WAREHOUSE IS TURNED ON 
        '2. GENERAL UPDATE WAREHOUSE IS TURNED ON 
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        'Load all warehouses
        CB_Warehouse.Items.Clear()
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim myData2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myData2)
        con.Close()
        Try
            For i = 0 To myData2.Rows.Count - 1 Step 1
                CB_Warehouse.Items.Add(myData2.Rows(i).ItemArray(0))
            Next
        Catch ex As Exception
        End Try
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@
        '%%%%%%%%%%%%%%%%%%%%%%%%%%%%% ENDING OF WAREHOUSE %%%%%%%%%%%%%%%%%%%%%%%%%%%
        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

        Calculate_Salary_Earnings()
        ' Load_Payroll_Details_Earnings_Deductions has to run after Calculate_Salary_Earnings,
        ' because it ends with Calculate_Final_Totals, which reads T_Earnings.
        Calculate_Other_Earnings()
        Calculate_Other_Deductions()
        Load_Payroll_Details_Earnings_Deductions()

        If Status = "Pending" Then
            B_Revoke_Payroll.Visible = False
        ElseIf Status = "Finished" Then
            B_Save_Print.Text = "Reprint"
            B_Revoke_Payroll.Visible = True
            P_Others.Enabled = False
            DG_Others.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Blank fields become "0". Earnings are basic + rate × normal hours + overtime. Example: basic
    ''' 500, 180 hours worked, 160 monthly hours, rate 5, overtime rate 7.5, overtime checked gives
    ''' 160 normal and 20 overtime hours, so 500 + 800 + 150 = 1450. Unchecked it gives 1300.
    ''' Non-numeric text makes CDbl throw.
    ''' </summary>
    Sub Calculate_Salary_Earnings()
        If T_Basic_Salary.Text = "" Then T_Basic_Salary.Text = "0"
        If T_Total_Hours.Text = "" Then T_Total_Hours.Text = "0"
        If T_Hours_Month.Text = "" Then T_Hours_Month.Text = "0"
        If T_Rate_Hour.Text = "" Then
            T_Rate_Hour.Text = "0"
        End If
        If T_Overtime_Rate_Hour.Text = "" Then T_Overtime_Rate_Hour.Text = "0"

        Dim Normal_hours As Double
        Dim Overtime_hours As Double
        ' Hours exactly equal to the monthly hours go to the Else branch and produce no overtime.
        If CDbl(T_Total_Hours.Text) > CDbl(T_Hours_Month.Text) Then
            Normal_hours = CDbl(T_Hours_Month.Text)
            Overtime_hours = CDbl(T_Total_Hours.Text) - CDbl(T_Hours_Month.Text)
        Else
            Normal_hours = CDbl(T_Total_Hours.Text)
            Overtime_hours = 0
        End If

        Dim Overtime_Earnings As Double
        If CB_Overtime.Checked = True Then
            Overtime_Earnings = Overtime_hours * CDbl(T_Overtime_Rate_Hour.Text)
        Else
            Overtime_Earnings = 0
        End If

        ' The Double is converted to text, and the next line parses it back and rounds it to 2
        ' decimals.
        T_Earnings.Text = CDbl(T_Basic_Salary.Text) + (CDbl(T_Rate_Hour.Text) * Normal_hours) + Overtime_Earnings
        T_Earnings.Text = Math.Round(CDbl(T_Earnings.Text), 2)
    End Sub

    ''' <summary>
    ''' Only checks that type and amount are not blank. The amount is stored as text, and the grid
    ''' and totals are reloaded afterwards.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If CB_Type.Text = "" Then
            LocalizedMsgBox("Type is mandatory")
            Exit Sub
        End If
        If T_Amount.Text = "" Then
            LocalizedMsgBox("Amount is mandatory")
            Exit Sub
        End If

        sql = " Insert into Payroll_Details_Earnings_Deductions (P_ID,PD_ID,Entry_Date,Modified_By,Type,Action,Amount,Delete_Flag)
                values(@P_ID,@PD_ID,@Entry_Date,@Modified_By,@Type,@Action,@Amount,@Delete_Flag)
            "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@P_ID", SqlDbType.VarChar).Value = P_ID
        cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = PD_ID
        cmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = CB_Type.Text
        ' A checked RB_Add records an Earning, otherwise a Deduction.
        If RB_Add.Checked = "True" Then
            cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Earning"
        Else
            cmd.Parameters.Add("@Action", SqlDbType.VarChar).Value = "Deduction"
        End If
        cmd.Parameters.Add("@Amount", SqlDbType.VarChar).Value = T_Amount.Text
        cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"

        ' Finally closes the shared connection even if the insert throws, so later queries can
        ' still open it.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        Load_Payroll_Details_Earnings_Deductions()
    End Sub

    ''' <summary>
    ''' Refills dsE with PD_ID's non-deleted rows in ID order, rebinds the grid, then recomputes
    ''' both sums and the final totals. A Nothing PD_ID is sent as "", so only rows with an empty
    ''' PD_ID would match.
    ''' </summary>
    Sub Load_Payroll_Details_Earnings_Deductions()
        dsE.Clear()
        sql = "Select ID,Type,Action,Amount,Entry_Date,Modified_By
            From Payroll_Details_Earnings_Deductions
            where PD_ID=@PD_ID and Delete_Flag='0' order by id ASC"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = If(PD_ID, "")
        adp = New SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsE)
        con.Close()

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG_Others.DataSource = New DataView(dsE)
        ' Column 1 holds the ID that the delete handler reads from the row. It stays in the grid
        ' but is hidden.
        DG_Others.Columns(1).Visible = False

        Calculate_Other_Earnings()
        Calculate_Other_Deductions()
        Calculate_Final_Totals()
    End Sub

    ''' <summary>
    ''' Blanks become 0 and each part is rounded. Deductions come only from the extra entries.
    ''' Example: 1450 earnings + 100 other earnings = 1550 total, minus 50 deductions = 1500 net.
    ''' </summary>
    Sub Calculate_Final_Totals()
        If T_Earnings.Text = "" Then T_Earnings.Text = "0"
        If T_Other_Earnings.Text = "" Then T_Other_Earnings.Text = "0"
        If T_Other_Deductions.Text = "" Then T_Other_Deductions.Text = "0"

        T_Earnings.Text = Math.Round(CDbl(T_Earnings.Text), 2)
        T_Other_Earnings.Text = Math.Round(CDbl(T_Other_Earnings.Text), 2)
        T_Other_Deductions.Text = Math.Round(CDbl(T_Other_Deductions.Text), 2)

        T_Total_Earnings.Text = Math.Round(CDbl(T_Earnings.Text) + CDbl(T_Other_Earnings.Text), 2)
        T_Total_Deductions.Text = T_Other_Deductions.Text
        T_Total_Net.Text = Math.Round(CDbl(T_Total_Earnings.Text) - CDbl(T_Total_Deductions.Text), 2)
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Others.CellContentClick
        ' Only clicks on column 0 of a real row act as delete. Header clicks give RowIndex -1.
        If e.ColumnIndex <> 0 OrElse e.RowIndex < 0 Then Exit Sub
        ' The grid's last row is always skipped.
        If e.RowIndex = DG_Others.RowCount - 1 Then Exit Sub
        ' DefaultButton2 makes No the default answer.
        If LocalizedMsgBox("Are you sure you want to delete the entry?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Confirm !") = vbYes Then
            ' A soft delete: the row is flagged "1" with date and user and disappears from the
            ' reload, which filters on Delete_Flag='0'.
            sql = " Update Payroll_Details_Earnings_Deductions set Delete_Flag=@Delete_Flag, Delete_Date=@Delete_Date,Delete_User=@Delete_User
                    Where ID=@ID
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "1"
            cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = DG_Others(1, e.RowIndex).Value.ToString

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Load_Payroll_Details_Earnings_Deductions()
        End If
    End Sub

    ''' <summary>
    ''' Reverses a save step by step. The payroll goes back to Pending (E_ID kept), the expense is
    ''' flagged deleted, the net is subtracted from the account, and a debit statement row is
    ''' logged. Each statement opens, runs and closes on its own, outside any transaction.
    ''' </summary>
    Private Sub B_Revoke_Payroll_Click(sender As Object, e As EventArgs) Handles B_Revoke_Payroll.Click
        ' Hiding the button first stops it from being clicked again while the reversal runs.
        B_Revoke_Payroll.Visible = False
        ' Now is converted to text once, so every row written below carries the same timestamp.
        Dim Revoke As String = Now
        sql = " Update Payroll_Details set Modified_By=@Modified_By,Last_Modified=@Last_Modified,Status=@Status,E_ID=@E_ID
                    Where ID=@PD_ID
            "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Last_Modified", SqlDbType.VarChar).Value = Revoke
        cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Status", SqlDbType.VarChar).Value = "Pending"
        cmd.Parameters.Add("@E_ID", SqlDbType.VarChar).Value = E_ID
        cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = PD_ID
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'Update expense
        sql = "update expenses set Delete_Flag='1', Delete_User=@Delete_User, Delete_Date=@Delete_Date
                     where E_id=@E_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delete_User", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
        cmd.Parameters.Add("@Delete_Date", SqlDbType.VarChar).Value = Revoke
        cmd.Parameters.Add("@E_ID", SqlDbType.VarChar).Value = If(E_ID, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'find value of account
        Dim OldBlc, NewBLc As String
        sql = "Select Account_Balance from Other_Accounts where ID=@A_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = If(A_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim myData As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myData)
        con.Close()
        ' Throws if no Other_Accounts row has ID A_ID.
        OldBlc = myData.Rows(0).ItemArray(0)

        ' Example: a stored balance of 2000 and an on-screen net of 1500 give 500. The net is
        ' recomputed on Load from the current rows. In Finished mode the entries panel and grid
        ' are disabled, so those rows cannot be changed from this form.
        NewBLc = CDbl(OldBlc) - CDbl(T_Total_Net.Text)
        'Change account balance
        sql = " Update Other_Accounts set Account_Balance =@Account_Balance where ID=@A_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Account_Balance", SqlDbType.VarChar).Value = NewBLc
        cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = If(A_ID, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'Track account balance
        sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,Balance_After,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After, 'DELETE PAYROLL EXPENSE',@S_ID,@R_ID,'2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_Month.Text & "-" & T_Year.Text
        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Revoke
        cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_Total_Net.Text
        cmd.Parameters.Add("@Balance_Before", SqlDbType.VarChar).Value = If(OldBlc, "")
        cmd.Parameters.Add("@Balance_After", SqlDbType.VarChar).Value = NewBLc
        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = If(A_ID, "")
        cmd.Parameters.Add("@R_ID", SqlDbType.VarChar).Value = If(E_ID, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Frm_Operations_Payroll_Module.Load_Employee_Status()

        LocalizedMsgBox("Revoke Successfully Done")
        Close()
    End Sub

    ''' <summary>
    ''' In reprint mode this only prints. Otherwise it computes a new expense ID and writes five
    ''' statements in one transaction before printing.
    ''' </summary>
    Private Sub B_Save_Print_Click(sender As Object, e As EventArgs) Handles B_Save_Print.Click
        If B_Save_Print.Text = "Reprint" Then
            B_Save_Print.Visible = False
            Print_Payroll()
            Close()
        Else
            B_Save_Print.Visible = False
            Dim Payroll_Date As String = Now

            'Find E_ID
            sql = " select max(E_ID) FROM Expenses "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim myData8 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(myData8)
            con.Close()
            Try
                E_ID = myData8.Rows(0).ItemArray(0) + 1
            Catch ex As Exception
                E_ID = "1"
            End Try

            con.Open()
            ' Every command from here on must set Transaction = tr. SqlCommand refuses to run on a
            ' connection with a pending transaction otherwise. If anything throws before Commit,
            ' the exception leaves the method after the Finally, so the refresh, printing and
            ' message below are skipped.
            Dim tr As SqlTransaction = con.BeginTransaction()
            Try
            sql = " Update Payroll_Details set Total_Earnings=@Total_Earnings,Total_Deductions=@Total_Deductions,
                Total_Net=@Total_Net,Modified_By=@Modified_By,Last_Modified=@Last_Modified,Status=@Status,E_ID=@E_ID
                    Where ID=@PD_ID
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Last_Modified", SqlDbType.VarChar).Value = Payroll_Date
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Total_Net", SqlDbType.VarChar).Value = T_Total_Net.Text
            cmd.Parameters.Add("@Total_Earnings", SqlDbType.VarChar).Value = T_Total_Earnings.Text
            cmd.Parameters.Add("@Total_Deductions", SqlDbType.VarChar).Value = T_Total_Deductions.Text
            cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = PD_ID
            cmd.Parameters.Add("@E_ID", SqlDbType.VarChar).Value = E_ID
            cmd.Parameters.Add("@Status", SqlDbType.VarChar).Value = "Finished"
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            'Credit the Expenses
            sql = " Insert into Expenses (Operation_Day,Operation_Day_Order_Id,Shift_Id,Counter,E_ID,Entry_Date, Value_Date,Delete_Flag) 
            values ( @Operation_Day,@Operation_Day_Order_Id,@Shift_Id,@Counter,
            @E_ID,@Payroll_Date,@Payroll_Date,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.VarChar).Value = If(Frm_Main.Operation_Day, "")
            cmd.Parameters.Add("@Operation_Day_Order_Id", SqlDbType.VarChar).Value = If(Frm_Main.Operation_Day_Order_ID, "")
            cmd.Parameters.Add("@Shift_Id", SqlDbType.VarChar).Value = If(Frm_Main.Shift_Id, "")
            cmd.Parameters.Add("@Counter", SqlDbType.VarChar).Value = If(Frm_Main.Counter, "")
            cmd.Parameters.Add("@E_ID", SqlDbType.VarChar).Value = E_ID
            cmd.Parameters.Add("@Payroll_Date", SqlDbType.VarChar).Value = Payroll_Date
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            'Complete data in Expenses
            sql = "update expenses set warehouse=@Warehouse, modified_by=@Modified_By, Amount_USD=@Total_Net, Amount_LBP='0',Rate=@Rate, Total=@Total_Net,Expense_Type='Payroll',Remarks=@Remarks,S_ID=@S_ID where E_id=@E_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Warehouse", SqlDbType.VarChar).Value = CB_Warehouse.Text
            cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@Total_Net", SqlDbType.VarChar).Value = T_Total_Net.Text
            cmd.Parameters.Add("@Rate", SqlDbType.VarChar).Value = If(Frm_Main.LBP_RATE_Buy, "")
            cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_Month.Text & "-" & T_Year.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.VarChar).Value = If(A_ID, "")
            cmd.Parameters.Add("@E_ID", SqlDbType.VarChar).Value = E_ID
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            'find value of account
            Dim OldBlc, NewBLc As String
            ' Read inside the transaction and before the increment, so OldBlc is the balance
            ' before this payroll.
            sql = "Select Account_Balance from Other_Accounts where ID=@A_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = If(A_ID, "")
            adp = New SqlDataAdapter(cmd)
            Dim myData As New DataTable
            cmd.Transaction = tr
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(myData)
            OldBlc = myData.Rows(0).ItemArray(0)

            'Debit - Other accounts
            sql = " Update Other_Accounts set Account_Balance = Account_Balance +@Amount where ID=@A_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Amount", SqlDbType.Decimal).Value = CDec(T_Total_Net.Text)
            cmd.Parameters.Add("@A_ID", SqlDbType.VarChar).Value = If(A_ID, "")
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            ' Example: an old balance of 500 plus a net of 1500 gives 2000.
            NewBLc = CDbl(OldBlc) + CDbl(T_Total_Net.Text)
            'Track other accounts - By default check Payroll
            sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,Balance_After,Reference,S_ID,R_ID,Priority) values ('' + @Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After, 'PAYROLL EXPENSE',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.VarChar).Value = T_Month.Text & "-" & T_Year.Text
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = Payroll_Date
            cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_Total_Net.Text
            cmd.Parameters.Add("@Balance_Before", SqlDbType.VarChar).Value = If(OldBlc, "")
            cmd.Parameters.Add("@Balance_After", SqlDbType.VarChar).Value = NewBLc
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = If(A_ID, "")
            cmd.Parameters.Add("@R_ID", SqlDbType.VarChar).Value = E_ID
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()
                tr.Commit()
            Finally
                ' Closing with the transaction still pending rolls it back.
                con.Close()
            End Try

            ' Runs only after a successful commit.
            Frm_Operations_Payroll_Module.Load_Employee_Status()

            Print_Payroll()

            LocalizedMsgBox("Payroll Generated Successfully")
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Frm_Print_Payroll's default instance receives the four IDs, which are assigned before Show.
    ''' </summary>
    Sub Print_Payroll()
        Frm_Print_Payroll.PD_ID = PD_ID
        Frm_Print_Payroll.P_ID = P_ID
        Frm_Print_Payroll.U_ID = U_ID
        Frm_Print_Payroll.A_ID = A_ID

        Frm_Print_Payroll.Show()
    End Sub

    ''' <summary>
    ''' SUM over no matching rows returns one row holding NULL. ToString of that gives "", which
    ''' becomes "0". If no row came back at all, the box would keep its previous text.
    ''' </summary>
    Sub Calculate_Other_Earnings()
        sql = "Select Sum(Amount)
            From Payroll_Details_Earnings_Deductions 
        where PD_ID=@PD_ID and Delete_Flag='0' and Action ='Earning' "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = If(PD_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim myData2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myData2)
        con.Close()

        If myData2.Rows.Count <> 0 Then
            T_Other_Earnings.Text = myData2.Rows(0).ItemArray(0).ToString
        End If
        If T_Other_Earnings.Text = "" Then T_Other_Earnings.Text = "0"
    End Sub

    ''' <summary>
    ''' Unlike the earnings sum, this reads row 0 without checking the count. The aggregate query
    ''' always returns exactly one row.
    ''' </summary>
    Sub Calculate_Other_Deductions()
        sql = "Select Sum(Amount)
            From Payroll_Details_Earnings_Deductions 
        where PD_ID=@PD_ID and Delete_Flag='0' and Action ='Deduction' "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@PD_ID", SqlDbType.VarChar).Value = If(PD_ID, "")
        adp = New SqlDataAdapter(cmd)
        Dim myData2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myData2)
        con.Close()

        T_Other_Deductions.Text = myData2.Rows(0).ItemArray(0).ToString
        If T_Other_Deductions.Text = "" Then T_Other_Deductions.Text = "0"
    End Sub

End Class
