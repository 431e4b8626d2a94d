' A monthly payroll screen: the user picks a month and a year, and the retrieve button looks for a
' non-deleted Payroll_Main header for that period. If there is none, the button inserts a header,
' then one Payroll_Details row per salaried user, with hours summed from Attendance_Log.
' Load_Employee_Status then loads that header's details, joined with Users, into dsE and the grid,
' and counts finished against pending rows. Clicking a grid row copies the matching dsE row into
' Frm_Operations_Payroll_Form and shows it. The Load handler must run first because it builds the
' shared connection, and P_ID must be set before the details are loaded.
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports System.Configuration
Public Class Frm_Operations_Payroll_Module
    ''' <summary>
    ''' Month and Year hold the trimmed display texts, for example "JAN" and "2024", not the item
    ''' values, so the period is stored and queried by the month abbreviation.
    ''' </summary>
    Dim Month As String
    Dim Year As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' ID of the Payroll_Main header for the chosen period, taken either from SCOPE_IDENTITY after
    ''' an insert or from the existing row. Load_Employee_Status filters the details by it.
    ''' </summary>
    Public P_ID As String
    ''' <summary>
    ''' Rows behind the grid; row i of dsE is read as grid row i when a cell is clicked, so the two
    ''' must stay in the same order.
    ''' </summary>
    Public dsE As New DataTable
    Private Sub Frm_Operations_Payroll_Module_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        ' One connection is created here and reused, opened and closed around each query; its
        ' string comes from appSettings, not from the connectionStrings section.
        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")
        LoadDefaultData()
    End Sub
    Private Sub LoadDefaultData()
        ' Both lists start with a blank item; its empty text is what the retrieve button rejects
        ' as "no selection".
        Dim item As New ListItem("", "0")
        DDMonth.Items.Insert(0, item)
        DDMonth.Items.Insert(1, New ListItem("JAN", "1"))
        DDMonth.Items.Insert(2, New ListItem("FEB", "2"))
        DDMonth.Items.Insert(3, New ListItem("MAR", "3"))
        DDMonth.Items.Insert(4, New ListItem("APR", "4"))
        DDMonth.Items.Insert(5, New ListItem("MAY", "5"))
        DDMonth.Items.Insert(6, New ListItem("JUN", "6"))
        DDMonth.Items.Insert(7, New ListItem("JUL", "7"))
        DDMonth.Items.Insert(8, New ListItem("AUG", "8"))
        DDMonth.Items.Insert(9, New ListItem("SEP", "9"))
        DDMonth.Items.Insert(10, New ListItem("OCT", "10"))
        DDMonth.Items.Insert(11, New ListItem("NOV", "11"))
        DDMonth.Items.Insert(12, New ListItem("DEC", "12"))

        Dim item_2 As New ListItem("", "0")
        DDYear.Items.Insert(0, item_2)
        DDYear.Items.Insert(1, New ListItem("2020", "2020"))
        DDYear.Items.Insert(2, New ListItem("2021", "2021"))
        DDYear.Items.Insert(3, New ListItem("2022", "2022"))
        DDYear.Items.Insert(4, New ListItem("2023", "2023"))
        DDYear.Items.Insert(5, New ListItem("2024", "2024"))
        DDYear.Items.Insert(6, New ListItem("2025", "2025"))
        DDYear.Items.Insert(7, New ListItem("2026", "2026"))
        DDYear.Items.Insert(8, New ListItem("2027", "2027"))
        DDYear.Items.Insert(9, New ListItem("2028", "2028"))
        DDYear.Items.Insert(10, New ListItem("2029", "2029"))
        DDYear.Items.Insert(11, New ListItem("2030", "2030"))
        DDYear.Items.Insert(12, New ListItem("2031", "2031"))
        DDYear.Items.Insert(13, New ListItem("2032", "2032"))
        DDYear.Items.Insert(14, New ListItem("2033", "2033"))
        DDYear.Items.Insert(15, New ListItem("2034", "2034"))
        DDYear.Items.Insert(16, New ListItem("2035", "2035"))
    End Sub
    ''' <summary>
    ''' Fills the payroll form from the selected row's dsE entry. If no row is selected,
    ''' SelectedRows(0) throws and the Catch shows the message.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
        ' The grid's last row is ignored; every other selected index is used directly as a dsE row
        ' index.
        If Not DG.SelectedRows(0).Index = DG.RowCount - 1 Then

            ' The form gets the month text, such as "JAN", not the number.
            Frm_Operations_Payroll_Form.T_Month.Text = DDMonth.Text
            Frm_Operations_Payroll_Form.T_Year.Text = DDYear.Text

            Frm_Operations_Payroll_Form.T_Employee_Name.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Name").ToString()
            Frm_Operations_Payroll_Form.T_SSN.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("SSN").ToString()
            Frm_Operations_Payroll_Form.T_Job_Title.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Job_Title").ToString()
            Frm_Operations_Payroll_Form.T_Email.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Email").ToString()
            Frm_Operations_Payroll_Form.T_Phone_Number.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Phone_Number").ToString()
            Frm_Operations_Payroll_Form.Status = dsE.Rows(DG.SelectedRows(0).Index).Item("Status")

            Frm_Operations_Payroll_Form.T_Basic_Salary.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Basic_Salary")
            Frm_Operations_Payroll_Form.T_Rate_Hour.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Rate_Hour")
            Frm_Operations_Payroll_Form.T_Hours_Month.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Hour_Month")

                ' Only a trimmed "1" checks the overtime box; "0" or any other text unchecks it.
                If dsE.Rows(DG.SelectedRows(0).Index).Item("Overtime_Flag").trim = "1" Then
                    Frm_Operations_Payroll_Form.CB_Overtime.Checked = True
                Else
                    Frm_Operations_Payroll_Form.CB_Overtime.Checked = False
                End If
                Frm_Operations_Payroll_Form.T_Overtime_Rate_Hour.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Overtime_Rate_Hour")
                Frm_Operations_Payroll_Form.T_Total_Hours.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Working_Hours").ToString()
                Frm_Operations_Payroll_Form.T_Total_Earnings.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Total_Earnings").ToString()
                Frm_Operations_Payroll_Form.T_Total_Deductions.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Total_Deductions").ToString()
                Frm_Operations_Payroll_Form.T_Total_Net.Text = dsE.Rows(DG.SelectedRows(0).Index).Item("Total_Net").ToString()

                ' These IDs let the form address the exact detail row (PD_ID), its header (P_ID)
                ' and the user; U_ID comes from the "ID" column, which is U.ID in the select.
                Frm_Operations_Payroll_Form.P_ID = dsE.Rows(DG.SelectedRows(0).Index).Item("P_ID").ToString()
            Frm_Operations_Payroll_Form.PD_ID = dsE.Rows(DG.SelectedRows(0).Index).Item("PD_ID").ToString()
            Frm_Operations_Payroll_Form.A_ID = dsE.Rows(DG.SelectedRows(0).Index).Item("A_ID").ToString()
            Frm_Operations_Payroll_Form.E_ID = dsE.Rows(DG.SelectedRows(0).Index).Item("E_ID").ToString()
            Frm_Operations_Payroll_Form.U_ID = dsE.Rows(DG.SelectedRows(0).Index).Item("ID").ToString()

            Frm_Operations_Payroll_Form.Show()
        End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub B_Retrieve_Salaries_Click(sender As Object, e As EventArgs) Handles B_Retrieve_Salaries.Click
        ' Both Is Nothing tests are evaluated, which is harmless because neither touches the item.
        If DDMonth.SelectedItem Is Nothing Or DDYear.SelectedItem Is Nothing Then
            Cls_Other_Functions.LocalizedMsgBox("Month / Year selection is mandatory")
            Exit Sub
        End If
        Month = DDMonth.SelectedItem.Text.ToString.Trim
        Year = DDYear.SelectedItem.Text.ToString.Trim
        ' Choosing the blank first item gives empty text and ends here.
        If Month.ToString = "" Or Year.ToString = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Month / Year selection is mandatory")
            Exit Sub
        End If

        ' At most one header per month and year is expected; if several exist, the first returned
        ' is used.
        sql = "Select ID from Payroll_Main where   Month =@Month and Year =@Year and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Month", SqlDbType.NVarChar).Value = Month
        cmd.Parameters.Add("@Year", SqlDbType.NVarChar).Value = Year
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        ' No header yet, so this period is generated from scratch; an existing header is reused as
        ' it stands and is not regenerated.
        If dt.Rows.Count = 0 Then
            ' dd is the Last day of the selected month
            Dim D1 As Date
            Dim dd As String
            ' The string, for example "01-FEB-2024", is turned into a date under the current
            ' culture. DaysInMonth then gives 29, so dd becomes "29".
            D1 = "01" + "-" + Month.ToString + "-" + Year.ToString
            dd = System.DateTime.DaysInMonth(D1.Year, D1.Month)

            ' The insert and SCOPE_IDENTITY run as one batch, so ExecuteScalar returns the new
            ' header ID, which is stored as text in P_ID.
            sql = "insert into Payroll_Main (Month,Year,Entry_Date,Modified_By,Delete_Flag)  values (@Month,@Year,@Entry_Date,@Modified_By,@Delete_Flag) ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Month", SqlDbType.NVarChar).Value = Month
            cmd.Parameters.Add("@Year", SqlDbType.NVarChar).Value = Year
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
            cmd.Parameters.Add("@Modified_by", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            con.Open()
            P_ID = cmd.ExecuteScalar
            con.Close()

        '--- Insert Statement for the Payroll Details 
            sql = "Select U.ID,U.Basic_Salary,U.Rate_Hour,u.Hour_Month,u.Overtime_Flag,
        u.Overtime_Rate_Hour , (Select sum(datediff(mi, Check_In_Date, Check_Out_Date))/60 
                          from Attendance_Log AL where
            Operation_Day between @From_Date 
            and @To_Date
            and AL.status='Check Out' and Al.U_ID =U.ID) As [Working_Hours]
                      From Users U 
                    where u.Generate_Salary_Flag='1' and U.Delete_Flag='0' "
            ' Working_Hours sums the minutes of check-out records in the period, then divides by
            ' 60 with integer division; 150 minutes gives 2. With no records, the SUM is NULL and
            ' becomes "0" below.
            cmd = New SqlCommand(sql, con)
            ' The bounds run from midnight on day 1 to 11:59:59 PM on the last day, for example
            ' "01-FEB-2024 00:00:00 AM" to "29-FEB-2024 11:59:59 PM", passed as text for the
            ' server to convert.
            cmd.Parameters.Add("@From_Date", SqlDbType.VarChar).Value = "01-" + Month + "-" + Year + " 00:00:00 AM"
            cmd.Parameters.Add("@To_Date", SqlDbType.VarChar).Value = dd + "-" + Month + "-" + Year + " 11:59:59 PM"
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            '--- For Loop For all Employees having salary flag is 1
            Dim i As Integer = 0
            ' The test comes before the body, so an empty ds skips this loop.
            Do While i < ds.Rows.Count
                Dim B_Salary As String
                ' A NULL column gives "" through ToString, so each value read from ds falls back
                ' to "0" and detail rows never get empty numbers.
                B_Salary = ds.Rows(i).Item("Basic_Salary").ToString
                If B_Salary = "" Then B_Salary = "0"
                Dim T_Hours, OT_flag, OT_Rate, W_HOurs As String
                OT_flag = ds.Rows(i).Item("Overtime_Flag").ToString.Trim
                If OT_flag = "" Then OT_flag = "0"
                OT_Rate = ds.Rows(i).Item("Overtime_Rate_Hour").ToString
                If OT_Rate = "" Then OT_Rate = "0"

                W_HOurs = ds.Rows(i).Item("Working_Hours").ToString
                If W_HOurs = "" Then W_HOurs = "0"

                T_Hours = ds.Rows(i).Item("Rate_Hour").ToString
                If T_Hours = "" Then T_Hours = "0"
                Dim H_M As String
                H_M = ds.Rows(i).Item("Hour_Month").ToString
                If H_M = "" Then H_M = "0"

                ' Each user starts as Pending with zero totals, linked to the header by P_ID.
                ' Every insert opens and closes the connection on its own, so rows inserted before
                ' a failure stay.
                sql = " Insert into Payroll_Details (Delete_Flag,P_ID,Entry_Date,Modified_By,U_ID,Basic_Salary,Rate_Hour,Hour_Month,Overtime_Flag,
                        Overtime_Rate_Hour,Working_Hours,Status,Total_Earnings,Total_Deductions,Total_Net)
                    Values(@Delete_Flag,@P_ID,@Entry_Date,@Modified_By,@U_ID,@Basic_Salary,@Rate_Hour,@Hour_Month,@Overtime_Flag,@Overtime_Rate_Hour,@Working_Hours,@Status,@Total_Earnings,@Total_Deductions,@Total_Net)
                "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@U_ID", SqlDbType.VarChar).Value = ds.Rows(i).Item("ID")
                cmd.Parameters.Add("@Entry_Date", SqlDbType.VarChar).Value = CStr(Now)
                cmd.Parameters.Add("@Modified_By", SqlDbType.VarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Basic_Salary", SqlDbType.VarChar).Value = B_Salary
                cmd.Parameters.Add("@Status", SqlDbType.VarChar).Value = "Pending"
                cmd.Parameters.Add("@Total_Earnings", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Total_Deductions", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Delete_Flag", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Total_Net", SqlDbType.VarChar).Value = "0"
                cmd.Parameters.Add("@Rate_Hour", SqlDbType.VarChar).Value = T_Hours
                cmd.Parameters.Add("@Hour_Month", SqlDbType.VarChar).Value = H_M

                cmd.Parameters.Add("@Overtime_Flag", SqlDbType.VarChar).Value = OT_flag
                cmd.Parameters.Add("@Overtime_Rate_Hour", SqlDbType.VarChar).Value = OT_Rate
                cmd.Parameters.Add("@Working_Hours", SqlDbType.VarChar).Value = W_HOurs
                cmd.Parameters.Add("@P_ID", SqlDbType.VarChar).Value = P_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                i = i + 1
            Loop


        Else
            ' An existing period keeps its detail rows; users flagged after generation are not
            ' added.
            P_ID = dt.Rows(0).Item("ID")
        End If
        ' A VB string comparison treats Nothing as "", so an unset P_ID also ends here.
        If P_ID = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Payroll Retrieval failed; close the page and try again")
            Exit Sub
        End If
        '--- Call Function 
        Load_Employee_Status()
    End Sub
    Sub Load_Employee_Status()
        ' Clear keeps dsE's columns and drops its rows, so the refill lands in the same schema.
        dsE.Clear()
        sql = "Select U.ID,u.First_Name + ' ' + U.last_name as [Name],U.Phone_Number,PD.Basic_Salary,PD.Rate_Hour,PD.Hour_Month,PD.Overtime_Flag,PD.Overtime_Rate_Hour,PD.Working_Hours ,
                Total_Earnings,Total_Deductions,Total_Net,Status,u.Email,U.Job_Title,U.SSN,PD.ID as [PD_ID],PD.P_ID as [P_ID],A_ID,E_ID
              From Payroll_Details PD, Users U
              Where PD.U_ID =U.ID and PD.P_ID=@P_ID and pd.Delete_Flag='0' "
        ' The filter and its parameter are added under the same test; they must change together,
        ' or the query refers to an undeclared @Filter. Any substring of a first name, last name,
        ' mobile number or phone number matches.
        If T_Employee_Filter.Text <> "" Then
            sql = sql + " and (First_name like '%' + @Filter + '%' or Last_Name like '%' + @Filter + '%' or Mobile like '%' + @Filter + '%' or Phone_Number like '%' + @Filter + '%') "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@P_ID", SqlDbType.VarChar).Value = P_ID
        If T_Employee_Filter.Text <> "" Then
            cmd.Parameters.Add("@Filter", SqlDbType.NVarChar).Value = T_Employee_Filter.Text
        End If
        adp = New SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsE)
        con.Close()

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG.DataSource = New DataView(dsE)

        Try
            If DG.SelectedRows.Count > 0 Then DG.SelectedRows(0).Selected = False

            ' The indexes follow the select order when the columns come from dsE: 14 is Job_Title,
            ' through 19, which is E_ID. Reordering the select changes which columns are hidden.
            DG.Columns(14).Visible = False
            DG.Columns(15).Visible = False
            DG.Columns(16).Visible = False
            DG.Columns(17).Visible = False
            DG.Columns(18).Visible = False
            DG.Columns(19).Visible = False
            DG.Columns(20).Visible = False

            ' F counts Finished rows and p counts all others; for example, 3 Finished rows out of
            ' 5 give F=3 and p=2. An exception inside the loop, as with an empty table, leaves the
            ' counts as gathered so far.
            Dim i As Integer = 0
            Dim F As Integer = 0
            Dim p As Integer = 0
            Try
                Do
                    ' Only the exact text "Finished" counts; "Pending", set at generation, or any
                    ' other status counts as pending.
                    If dsE.Rows(i).Item("Status") = "Finished" Then
                        DG.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.Yellow
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                        F = F + 1
                    Else
                        p = p + 1
                    End If
                    i = i + 1
                Loop Until DG.Rows.Count = i - 1
            Catch
            End Try
            T_Total_Generated.Text = F
            T_Total_Pending.Text = p
        Catch
        End Try
    End Sub
End Class
