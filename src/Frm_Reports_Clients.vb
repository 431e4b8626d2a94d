' Builds a filtered client report with balances, then acts on the result: printing, CSV export,
' bulk SMS and email, WhatsApp and Instagram links, client statements, and item suggestions pushed
' into the inventory catalog form. The Load handler must run first, because it creates the shared
' connection that every later query opens and closes around a single call. Search (Button2) writes
' its SELECT into the shared sql field, and load_grid runs it with parameters from
' Add_Filter_Parameters, binds DG and computes the totals. Most other handlers read the selected
' DG row or loop over every DG row except the last, so they depend on a search having filled the
' grid.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO

Public Class Frm_Reports_Clients
    ''' <summary>
    ''' Shared query text. Button2 and Calculate_Clients overwrite it, and load_grid runs whatever
    ''' it holds at that moment, so sql must be assigned just before load_grid is called.
    ''' </summary>
    Dim sql As String
    Dim sql2 As String
    Dim sql3 As String
    ''' <summary>
    ''' Only con is created, in the Load handler. Each query opens it just before executing and
    ''' closes it right after, so no two queries ever share an open connection.
    ''' </summary>
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter

    Dim sender As Integer


    Private Sub B_Close_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub Frm_Reports_Clients_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        'To prevent apostrophes
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    ''' <summary>
    ''' Applies language, layout and hover translations before any data work. It then creates the
    ''' connection, sets which controls are visible or enabled from Frm_Main flags, and fills the
    ''' group, warehouse and sender ID lists.
    ''' </summary>
    Private Sub Frm_Reports_Clients_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection()
        ' Get(0) takes the first appSettings entry by position, not by key, so the order of
        ' entries in the config file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Runs before any search, so the grid's initial row count decides whether printing starts
        ' out enabled.
        check_DG()
        ' Only the exact value "OFF" locks the warehouse choice. Any other value leaves it
        ' selectable.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' The 995 label and total appear only for the flag value "1". load_grid applies the same
        ' flag to grid column 4.
        If Frm_Main.Client995 = "1" Then
            L_995.Visible = True
            T_Total_995.Visible = True
        Else
            L_995.Visible = False
            T_Total_995.Visible = False
        End If
        ' The silver total follows its own flag, independent of the 995 flag.
        If Frm_Main.Silver_Balance = "1" Then
            L_Silver.Visible = True
            T_Total_Silver.Visible = True
        Else
            L_Silver.Visible = False
            T_Total_Silver.Visible = False
        End If
        'Load Group
        CB_Group.Items.Clear()
        ' Lists only groups not flagged as deleted, in alphabetical order, so the combo shows them
        ' sorted.
        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        ' The rows come from Fill. The ExecuteNonQuery result is not used here or in the other
        ' query blocks that repeat this pattern.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp is a hidden staging grid. Rows are read back from it by index rather than from
        ' the DataTable directly.
        DG_Temp.DataSource = dt
        Try
            Dim x As Integer = 0
            ' The body runs before the test, and the loop stops when x reaches Rows.Count - 1, so
            ' the grid's last row is never added. With Rows.Count 4, rows 0, 1 and 2 are added and
            ' the loop ends at x = 3. Any exception while reading a cell ends the loop silently,
            ' keeping whatever was added so far.
            Do
                CB_Group.Items.Add(DG_Temp.Item(0, x).Value.ToString())
                x = x + 1
            Loop Until x = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

        'Load Warehouse
        CB_Warehouse.Items.Clear()
        ' Binds to Frm_Main's warehouse table. Setting Text afterwards preselects the default
        ' warehouse by its displayed name.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'Load SMS Sender ID
        sql = " select Sender_Id FROM Setup_Sender_Id "
        ' Reuses DG_Temp, so after this block the staging grid holds sender IDs instead of groups.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Try

            ' Same stop rule as the group loop: the grid's last row is skipped and read errors are
            ' swallowed.
            Dim e1 As Integer = 0
            Do
                CB_Sender_ID.Items.Add(DG_Temp.Item(0, e1).Value.ToString())
                e1 = e1 + 1
            Loop Until e1 = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A row count of 1 is treated as "no client rows", matching the other loops that stop before
    ''' the last row. The print handler's Do loop reads row 0 before testing, so it relies on this
    ''' to be disabled when the grid is empty.
    ''' </summary>
    Sub check_DG()
        If DG.RowCount = 1 Then
            B_Print_Report.Enabled = False
        Else
            B_Print_Report.Enabled = True
        End If

    End Sub

    Private Sub Add_Filter_Parameters(ByVal command As SqlCommand)
        command.Parameters.Add("@LookUp", SqlDbType.NVarChar).Value = "%" & T_LookUp.Text & "%"
        command.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        command.Parameters.Add("@Group", SqlDbType.NVarChar).Value = CB_Group.Text
        command.Parameters.Add("@Ring_Size", SqlDbType.NVarChar).Value = "%" & T_Ring_Size.Text & "%"
        command.Parameters.Add("@Last_Transaction", SqlDbType.DateTime).Value = DTP_Last_Transaction.Value.Date
        command.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_FROM.Value.Date
        command.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
    End Sub

    ''' <summary>
    ''' Runs the caller-built sql with the filter parameters and binds the result to DG. It then
    ''' recomputes the three balance totals and the client count shown under the grid.
    ''' </summary>
    Sub load_grid()

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"

        End With

        'This is to calculate the total of money at bottom of the gird
        'The account
        T_Total.Text = 0
        T_Total_995.Text = 0
        T_Total_Silver.Text = "0"

        ' Other handlers read the client ID from column 1 and the name from column 2, so columns
        ' 3, 4 and 5 are treated as the main, 995 and silver balances. Each pass converts the
        ' running text back to Double and adds the cell. For balances 100 and -40, T_Total goes 0,
        ' then 100, then 60. A null or non-numeric cell throws, and the Catch stops summing at
        ' that row.
        Try
            Dim x As Integer = 0
            Do
                'account
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG.Item(3, x).Value.ToString())
                T_Total_995.Text = CDbl(T_Total_995.Text) + CDbl(DG.Item(4, x).Value.ToString())
                T_Total_Silver.Text = CDbl(T_Total_Silver.Text) + CDbl(DG.Item(5, x).Value.ToString())
                x = x + 1
            Loop Until x = DG.Rows.Count - 1
        Catch ex As Exception

        End Try
        ' Formatting is applied only after the loop, because the loop parses the running totals
        ' with CDbl on every pass.
        T_Total.Text = Format(T_Total.Text, "Standard")
        T_Total_995.Text = Format(T_Total_995.Text, "Standard")
        T_Total_Silver.Text = Format(T_Total_Silver.Text, "Standard")
        ' Subtracts 1 so the grid's last row is not counted as a client.
        T_Total_Clients.Text = DG.RowCount - 1
        ' Hides the 995 balance column unless the same flag that controls the 995 total is "1".
        If Frm_Main.Client995 = "1" Then
            DG.Columns(4).Visible = True
        Else
            DG.Columns(4).Visible = False
        End If
    End Sub
    Private Sub CB_Send_SMS_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Send_SMS.CheckedChanged

        If CB_Send_SMS.Checked = True Then
            P_SMS.Visible = True
        Else
            P_SMS.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the statement form matching the 995 flag and copies the ID, name and balances from the
    ''' selected row into it. If no row is selected, SelectedRows(0) throws, and the Catch turns
    ''' that, or any other failure, into the selection message.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            If Frm_Main.Client995 = "1" Then
                Frm_Accounts_Client_Statement_995.Receiver = "Clients Report"
                Frm_Accounts_Client_Statement_995.T_Client_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement_995.T_NAME.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement_995.T_Account.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement_995.T_Account_995.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement_995.Show()
            Else
                Frm_Accounts_Client_Statement.Receiver = "Clients Report"
                Frm_Accounts_Client_Statement.T_Client_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement.T_Account.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Client_Statement.Show()
            End If

        Catch
            Cls_Other_Functions.LocalizedMsgBox("Client Row must be selected")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the Instagram value as-is when it already starts with the profile address prefix.
    ''' Otherwise it appends the value to that prefix, so "shopname" opens that profile page. An
    ''' empty value reports the client's name instead. Any exception, including no selected row, is
    ''' ignored without a message.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            If DG("Instagram", DG.SelectedRows(0).Index).Value.ToString() <> "" Then
                If DG("Instagram", DG.SelectedRows(0).Index).Value.ToString().StartsWith("https://www.instagram.com/") Then
                    Dim sClientNb As String = DG("Instagram", DG.SelectedRows(0).Index).Value.ToString()
                    System.Diagnostics.Process.Start(sClientNb)
                Else
                    Dim sClientNb As String = "https://www.instagram.com/" & DG("Instagram", DG.SelectedRows(0).Index).Value.ToString()
                    System.Diagnostics.Process.Start(sClientNb)
                End If
            Else
                Cls_Other_Functions.LocalizedMsgBox("Instagram Address is not saved for " & DG.Item(2, DG.SelectedRows(0).Index).Value.ToString())
            End If

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to a timestamped CSV in the export directory. Each row maps NAME under Name
    ''' and CLIENT ID under Company, and leaves blank fields where the grid has no matching column.
    ''' Values are written as they appear in the grid.
    ''' </summary>
    Private Sub B_Export2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Export2.Click
        Dim spath As String = Frm_Main.Export_CSV_Directory
        If (Not System.IO.Directory.Exists(spath)) Then
            System.IO.Directory.CreateDirectory(spath)
        End If
        ' The timestamp round-trips through a string via CDate. The hh pattern is 12-hour, so a
        ' 14:05:09 export and a 02:05:09 export on the same day produce the same file name.
        Dim sDay As String = Now
        Dim sDay1 As String = Now
        sDay1 = CDate(sDay1).ToString("ddMMyyyyhhmmss")

        ' Concatenated without a separator, so Export_CSV_Directory must end with one for the file
        ' to land inside that folder.
        sDay = spath + "Clients_" + sDay1 + ".csv"
        Try
            ' Removes any file with the same name first, so AppendText below starts a new file
            ' instead of adding to an old one. Failures to delete are ignored.
            System.IO.File.Delete(sDay)
        Catch
        End Try

        Try
            Dim test1 As String = ""
            Using fs3 As StreamWriter = File.AppendText(sDay)
            ' AppendText has just created the file, so this check passes whenever the writer
            ' opened without error.
            If (System.IO.File.Exists(sDay)) Then

                fs3.Write("Name,Company,Customer Type,Email,Phone,Mobile,Fax,Website,Street,City,Provinve/Region/State,Postal code,Country,Opening Balance,Date,Tax Reg Number")
                fs3.Write(Environment.NewLine)

                Dim cnt As String = DG.RowCount - 1
                Dim x As Integer = 0
                ' Reads rows 0 through RowCount - 2. With no client rows the file still gets its
                ' header line.
                Do While x < DG.RowCount - 1
                    fs3.Write(DG.Item("NAME", x).Value.ToString() & ",")
                    fs3.Write(DG.Item("CLIENT ID", x).Value.ToString() & ",")
                    fs3.Write("" & ",")
                    fs3.Write(DG.Item("email", x).Value.ToString() & ",")
                    fs3.Write("" & ",")
                    fs3.Write(DG.Item("mobile", x).Value.ToString() & ",")
                    fs3.Write("" & ",")
                    fs3.Write("" & ",")


                    fs3.Write(DG.Item("address", x).Value.ToString() & ",")
                    fs3.Write(DG.Item("Town", x).Value.ToString() & ",")
                    fs3.Write(DG.Item("State", x).Value.ToString() & ",")
                    fs3.Write(DG.Item("PostCode", x).Value.ToString() & ",")

                    fs3.Write(DG.Item("Country", x).Value.ToString() & ",")
                    fs3.Write(DG.Item("Balance", x).Value.ToString() & ",")
                    fs3.Write("")

                    fs3.Write(Environment.NewLine)
                    x = x + 1
                Loop
            End If
            End Using
            ' Reached only after the Using block has closed the file. Opening the folder is
            ' best-effort, while any error during writing is shown as its raw message.
            Cls_Other_Functions.LocalizedMsgBox("Export Successfully Done.")
            Try
                Process.Start(Frm_Main.Export_CSV_Directory)
            Catch
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub CB_SEND_EMAIL_CheckedChanged(sender As Object, e As EventArgs) Handles CB_SEND_EMAIL.CheckedChanged
        If CB_SEND_EMAIL.Checked = True Then
            P_Email.Visible = True
        Else
            P_Email.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Fills DG_Temp1 with the distinct email addresses, containing an "@", of non-deleted clients
    ''' matching the same filters as the search. It overwrites the shared sql field, so the report
    ''' query must be rebuilt before load_grid runs again.
    ''' </summary>
    Sub Calculate_Clients()
        sql = " select distinct (email)  from CLIENTS where  
delete_flag='0' and email like '%@%'  "

        ' With the "greater" option a client matches if any of the three balances is positive, and
        ' with "less" if any is negative. With neither option there is no balance filter.
        If RB_QTY_Greater_Zero.Checked Then
            sql += "  And ( account_balance >0 Or Account_Balance_Gold >0 Or Account_Balance_Silver >0 )"
        ElseIf RB_QTY_Less_Zero.Checked Then
            sql += " and (account_balance < 0 or Account_Balance_Gold <0 Or Account_Balance_Silver <0 ) "
        End If

        If T_LookUp.Text <> "" Then
            sql += " And (name Like @LookUp  or Mobile like  @LookUp)  "
        End If

        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse = @Warehouse  "
        End If

        If CB_Group.Text <> "" Then
            sql += " and Groups = @Group"
        End If


        If T_Ring_Size.Text <> "" Then
            sql += " and Ring_Size like @Ring_Size  "
        End If

        ' If both date checkboxes are ticked, only the "on or before" condition applies, because
        ' it is tested first.
        If CB_Last_Transaction_Less.Checked = True Then
            sql += " and Last_Transaction_Date <= @Last_Transaction "
        ElseIf CB_Between.Checked = True Then
            sql += " and Last_Transaction_Date between @From and @To   "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp1.DataSource = dt
    End Sub

    ''' <summary>
    ''' Requires a body and a subject, refreshes the recipient list, then sends one message per
    ''' address. An empty T_Directory selects the no-attachment call. The Int16 counter supports at
    ''' most 32767 recipients before the increment overflows.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If T_EMAIL_BODY.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("EMAIL Body is mandatory", MsgBoxStyle.Information, "")
            Return
        End If
        If T_EMAIL_SUBJECT.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Email Subject is mandatory", MsgBoxStyle.Information, "")
            Return
        End If
        Calculate_Clients()

        Dim sMyEmailSubject As String = T_EMAIL_SUBJECT.Text
        Dim sMyEmailBody As String = T_EMAIL_BODY.Text
        Dim x As Int16 = 0
        Do While x < DG_Temp1.Rows.Count - 1
            ' Stored in the public Email field, so the last address sent remains readable after
            ' the loop.
            Email = DG_Temp1.Item(0, x).Value.ToString().Trim()
            If T_Directory.Text = "" Then
                C_Send_Email.Fn_Send_Email_No_Attachment("0", sMyEmailSubject, sMyEmailBody, Email)
            Else
                C_Send_Email.Fn_Send_Email("0", sMyEmailSubject, sMyEmailBody, T_Directory.Text, Email)
            End If

            x = x + 1
        Loop
        ' Shown after every send call has returned. Unchecking the box hides the email panel
        ' through its CheckedChanged handler.
        Cls_Other_Functions.LocalizedMsgBox("Email Sending in progress...Please wait until page is closed", MsgBoxStyle.Information, "")
        T_EMAIL_BODY.Clear()
        CB_SEND_EMAIL.Checked = False
    End Sub

    Dim Mob As String
    Dim Mobiles_String As String
    Dim SMS_Body As String
    Dim MMobile As String
    Dim Bulk_ID As String
    ''' <summary>
    ''' Count persists across calls. The SMS handler starts from its current value and never resets
    ''' it, and closes the form after a run.
    ''' </summary>
    Dim Count As Integer = 0
    Public Email As Object
    ''' <summary>
    ''' Loads the template on every change, whether the box was checked or unchecked, replacing any
    ''' typed body.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CB_SMS.CheckedChanged
        T_SMS_Body.Text = Frm_Main.Client_Report_SMS_Template
    End Sub

    ''' <summary>
    ''' Opens a WhatsApp chat for the selected client, prefilled with the SMS body. The body is
    ''' escaped with Uri.EscapeDataString so that spaces and symbols survive in the query string.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        If DG.SelectedRows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Client Row must be selected")
            Return
        End If
        If DG("mobile", DG.SelectedRows(0).Index).Value.ToString() <> "" And T_SMS_Body.Text <> "" Then
            Dim sMobile As String
            sMobile = DG("mobile", DG.SelectedRows(0).Index).Value.ToString()
            ' Normalizes 8-digit numbers only. "03123456" drops its leading 0 and becomes
            ' "9613123456", while "71123456" becomes "96171123456". Numbers of any other length
            ' open nothing and show no message.
            If sMobile.StartsWith("03") And sMobile.Length = 8 Then
                sMobile = "961" + sMobile.Substring(1, 7)

                Dim sClientNb As String = "https://api.whatsapp.com/send?phone=" & sMobile & "&text=" & Uri.EscapeDataString(T_SMS_Body.Text)
                System.Diagnostics.Process.Start(sClientNb)

            ElseIf sMobile.Length = 8 Then
                sMobile = "961" & sMobile
                Dim sClientNb As String = "https://api.whatsapp.com/send?phone=" & sMobile & "&text=" & Uri.EscapeDataString(T_SMS_Body.Text)
                System.Diagnostics.Process.Start(sClientNb)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Passes the selected client's ID to the 360 view. The guard avoids the exception
    ''' SelectedRows(0) would throw when no row is selected.
    ''' </summary>
    Private Sub B_Client_360_Click(sender As Object, e As EventArgs) Handles B_Client_360.Click
        If DG.SelectedRows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Client Row must be selected")
            Return
        End If
        Frm_Customer_360.C_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        Frm_Customer_360.Show()
    End Sub
    ''' <summary>
    ''' Form-level tables that are cleared and refilled by the suggestion, collection and wishlist
    ''' handlers and then bound to DG_Col_Price_Wish.
    ''' </summary>
    Dim dsCOL As New DataTable()
    Dim dsWish As New DataTable()
    Dim dsAVGSpent As New DataTable()
    Dim avg As Double
    Dim tot As Double
    ''' <summary>
    ''' Suggests items near the client's average spend per piece: net amount spent divided by net
    ''' quantity bought. It then lists in-stock items priced within 10% of that average that the
    ''' client has never ordered. For 5000 spent over 4 pieces the average is 1250, so the range is
    ''' 1125 to 1375. A row must be selected before clicking.
    ''' </summary>
    Private Sub B_Suggest_Items_Click(sender As Object, e As EventArgs) Handles B_Suggest_Items.Click
        ' Returns one row for the client. Total Amount Spent is completed non-deleted order totals
        ' minus non-deleted return prices, with a missing side counted as 0.
        sql = "WITH LastTransaction AS (
    SELECT
        C_ID,
        Total_Amount,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS rn
    FROM
        Client_Payment_Details
),
LastSalesDate AS (
    SELECT
        C_ID,
        Entry_Date,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS srn
    FROM
        Order_Details
),
TotalPurchases AS (
    SELECT 
        C_ID,
        SUM(Total) AS Total_Purchased
    FROM 
        Order_Main
    WHERE 
        O_Status = '1' 
        AND Total <> '0' 
        AND Delete_Flag = '0'
    GROUP BY 
        C_ID
),
TotalReturns AS (
    SELECT 
        O.C_ID,
        SUM(ORR.Final_Price) AS Total_Returned
    FROM 
        Order_Return O
    JOIN 
        Order_Return_Details ORR ON O.Return_Number = ORR.Return_Number
    WHERE 
        ORR.Delete_Flag = '0'
    GROUP BY 
        O.C_ID
)

SELECT 
    C.id AS [CLIENT ID],
    C.Name AS [NAME],
    C.account_balance AS [Balance],
    C.Account_Balance_Gold AS [Balance 995],
    C.mobile,
    C.email,
    C.Ring_Size,
    C.address,
    C.Town,
    C.State,
    C.PostCode,
    C.Active_Date,
    C.Fidelity_Discount AS [Discount],
    C.Reference,
    C.REMARKS,
    COALESCE(MAX(CPD.Entry_Date), C.Last_Transaction_Date) AS [Last Payment Date],  
    C.Last_Transaction_Date as [Last Transaction Date],  
    COALESCE(LT.Total_Amount, 0) AS [Last Transaction Amount],
    COALESCE(LSD.Entry_Date, 0) AS [Last Sales Date],
    COALESCE(TP.Total_Purchased, 0) - COALESCE(TR.Total_Returned, 0) AS [Total Amount Spent],
    C.Instagram,
    C.Country

FROM 
    CLIENTS C
LEFT JOIN 
    Client_Payment_Details CPD ON C.id = CPD.C_ID
LEFT JOIN 
    LastTransaction LT ON C.id = LT.C_ID AND LT.rn = 1
LEFT JOIN 
    LastSalesDate LSD ON C.id = LSD.C_ID AND LSD.srn = 1
LEFT JOIN 
    TotalPurchases TP ON C.id = TP.C_ID
LEFT JOIN 
    TotalReturns TR ON C.id = TR.C_ID

WHERE 
    C.delete_flag = '0' and C.ID = @C_ID
GROUP BY 
    C.id, C.Name, C.account_balance, C.Account_Balance_Gold, C.mobile, C.email, 
    C.Ring_Size, C.address, C.Town, C.State, C.PostCode, C.Active_Date, 
    C.Fidelity_Discount, C.Reference, C.REMARKS, C.Last_Transaction_Date, 
    C.Instagram, C.Country, 
    LT.Total_Amount, LSD.Entry_Date, 
    TP.Total_Purchased, TR.Total_Returned"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' Reads Rows(0) directly, so the selected client must still exist and be non-deleted,
        ' otherwise this line throws.
        tot = dt1.Rows(0).Item("Total Amount Spent").ToString()

        'Retrieving total bar bought and returned for inventory type pieces and package
        sql = "Select ( Select ISNULL(sum(QTY),0) from order_details where C_ID =@C_ID and delete_flag=0 and inventory_type<>'Service' and inventory_type<>'Stones')
            -
                          ( Select ISNULL(sum(ord.QTY),0) from order_return_details ord, order_details od where C_ID =@C_ID and ord.delete_flag=0 and 
                            od.delete_flag=0 and od.inventory_type<>'Service' and od.inventory_type<>'Stones'
                            and ord.OD_ID = od.ID 
                    ) AS [Total QTY Bought] "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        ' Net quantity is non-deleted order lines excluding Service and Stones, minus the returned
        ' quantities for those same kinds of lines.
        avg = dt2.Rows(0).Item("Total QTY Bought").ToString()
        ' Stops before the division, so a client with no net pieces never produces a price range.
        If avg = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("No items to suggest")
            Return
        End If
        ' The bounds are built as strings and passed as NVarChar parameters, so SQL Server
        ' converts them when comparing with T_Total_Selling.
        Dim minTotal As String = (tot / avg) - ((tot / avg) * 0.1)
        Dim maxTotal As String = (tot / avg) + ((tot / avg) * 0.1)

        sql = " select Barcode,Category,Description,T_Total_Selling,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory where Inventory_Type IN ('Diamond PO','Gold PO') and T_Total_Selling Between @Min_Total and @Max_Total
            and Barcode not in (Select barcode from order_Details where C_ID = @C_ID and delete_Flag='0' )  and qty >0           "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Min_Total", SqlDbType.NVarChar).Value = minTotal
        cmd.Parameters.Add("@Max_Total", SqlDbType.NVarChar).Value = maxTotal
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        adp = New SqlDataAdapter(cmd)
        dsAVGSpent.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsAVGSpent)
        con.Close()
        DG_Col_Price_Wish.DataSource = dsAVGSpent
        ' Feeds each barcode into the catalog form through its add-barcode handler one at a time.
        ' It then forces the stock and filtered-barcode options and loads the catalog, so the
        ' catalog shows exactly these items.
        Frm_Reports_Inventory_Catalog.Show()
        If dsAVGSpent.Rows.Count > 0 Then
            Dim x As Integer = 0
            Do
                Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsAVGSpent.Rows(x).Item("Barcode").ToString()
                Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                x = x + 1
            Loop Until x = dsAVGSpent.Rows.Count
        End If
        Frm_Reports_Inventory_Catalog.RB_QTY_Greater_Zero.Checked = True
        Frm_Reports_Inventory_Catalog.CB_Load_Filetered_Barcodes.Checked = True
        Frm_Reports_Inventory_Catalog.B_Load_Catalog_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Lists in-stock items from collections the client bought from during the two years up to
    ''' DTP_TO. It excludes barcodes the client has bought in any collection, at any date, and
    ''' results go to the catalog form as with the suggestions.
    ''' </summary>
    Private Sub B_Collection_Remaining_Items_Click(sender As Object, e As EventArgs) Handles B_Collection_Remaining_Items.Click
        sql = " select Barcode,Collection,Category,Description,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory 
         where Collection IN (

            select  distinct I.Collection
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
            and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
            and Od.Entry_Date between DATEADD(YEAR,-2,CAST(@Date_Start AS DATETIME)) and @Date_End  
            and od.delete_Flag='0' and C.ID=@C_ID and I.Collection <> '' 
            ) 
        and Delete_Flag='0' and Qty >0
        AND Barcode NOT IN (

            select  distinct I.Barcode
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
            and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
             and od.delete_Flag='0' and C.ID=@C_ID and I.Collection <> '' 
            ) "
        cmd = New SqlCommand(sql, con)
        ' Both bounds come from DTP_TO. The SQL moves the start back two years, and the end is set
        ' to 23:59:59 of that same day.
        cmd.Parameters.Add("@Date_Start", SqlDbType.DateTime).Value = DTP_TO.Value.Date
        cmd.Parameters.Add("@Date_End", SqlDbType.DateTime).Value = DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59))
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        adp = New SqlDataAdapter(cmd)
        dsCOL.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsCOL)
        con.Close()
        DG_Col_Price_Wish.DataSource = dsCOL
        Frm_Reports_Inventory_Catalog.Show()
        If dsCOL.Rows.Count > 0 Then
            Dim x As Integer = 0
            Do
                Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsCOL.Rows(x).Item("Barcode").ToString()
                Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                x = x + 1
            Loop Until x = dsCOL.Rows.Count
        End If
        Frm_Reports_Inventory_Catalog.RB_QTY_Greater_Zero.Checked = True
        Frm_Reports_Inventory_Catalog.CB_Load_Filetered_Barcodes.Checked = True
        Frm_Reports_Inventory_Catalog.B_Load_Catalog_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Shows the client's non-deleted wishlist barcodes in the catalog form, using the same
    ''' hand-off as the other suggestion buttons.
    ''' </summary>
    Private Sub B_Client_Wishlist_Click(sender As Object, e As EventArgs) Handles B_Client_Wishlist.Click
        sql = " select Barcode,Collection,Category,Description,Qty,G_Stock_Type,Model,Image_DB,External_Ref_Number as [External Ref#]
         from inventory 
         where Barcode IN (

            select  Barcode From Clients_Wishlist where delete_flag=0 and C_ID = @C_ID) "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        adp = New SqlDataAdapter(cmd)
        dsWish.Clear()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsWish)
        con.Close()
        DG_Col_Price_Wish.DataSource = dsWish
        Frm_Reports_Inventory_Catalog.Show()
        If dsWish.Rows.Count > 0 Then
            Dim x As Integer = 0
            Do
                Frm_Reports_Inventory_Catalog.T_Catalog_Barcode.Text = dsWish.Rows(x).Item("Barcode").ToString()
                Frm_Reports_Inventory_Catalog.B_Add_Multiple_Barcode_Click(Nothing, Nothing)
                x = x + 1
            Loop Until x = dsWish.Rows.Count
        End If
        Frm_Reports_Inventory_Catalog.RB_QTY_Greater_Zero.Checked = True
        Frm_Reports_Inventory_Catalog.CB_Load_Filetered_Barcodes.Checked = True
        Frm_Reports_Inventory_Catalog.B_Load_Catalog_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' After a cancelled dialog FileName keeps its previous value, which is empty on first use, so
    ''' email then goes without an attachment.
    ''' </summary>
    Private OpenFileDialog1 As New OpenFileDialog()
    Private Sub B_Browse_Click(sender As Object, e As EventArgs) Handles B_Browse.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        T_Directory.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        'To prevent apostrophes
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Ring_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ring_Size.KeyPress
        'To prevent apostrophes
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    ''' <summary>
    ''' Builds the report query, appends the enabled filters, closes it with GROUP BY, then loads
    ''' the grid and refreshes the print button.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The LEFT JOIN to payment details repeats a client once per payment. The GROUP BY
        ' collapses these back to one row, where MAX picks the latest payment date and falls back
        ' to Last_Transaction_Date when there are none. The CTEs choose the newest payment and
        ' sale per client through ROW_NUMBER = 1.
        sql = "WITH LastTransaction AS (
    SELECT
        C_ID,
        Total_Amount,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS rn
    FROM
        Client_Payment_Details
),
LastSalesDate AS (
    SELECT
        C_ID,
        Entry_Date,
        ROW_NUMBER() OVER (PARTITION BY C_ID ORDER BY Entry_Date DESC) AS srn
    FROM
        Order_Details
),
TotalPurchases AS (
    SELECT 
        C_ID,
        SUM(Total) AS Total_Purchased
    FROM 
        Order_Main
    WHERE 
        O_Status = '1' 
        AND Total <> '0' 
        AND Delete_Flag = '0'
    GROUP BY 
        C_ID
),
TotalReturns AS (
    SELECT 
        O.C_ID,
        SUM(ORR.Final_Price) AS Total_Returned
    FROM 
        Order_Return O
    JOIN 
        Order_Return_Details ORR ON O.Return_Number = ORR.Return_Number
    WHERE 
        ORR.Delete_Flag = '0'
    GROUP BY 
        O.C_ID
)

SELECT 
    C.id AS [CLIENT ID],
    C.Name AS [NAME],
    C.account_balance AS [Balance],
    C.Account_Balance_Gold AS [Balance 995],
    C.Account_Balance_Silver AS [Balance Silver],
    C.mobile,
    C.email,
    C.Ring_Size,
    C.address,
    C.Town,
    C.State,
    C.PostCode,
    C.Active_Date,
    C.Fidelity_Discount AS [Discount],
    C.Reference,
    C.REMARKS,
    COALESCE(MAX(CPD.Entry_Date), C.Last_Transaction_Date) AS [Last Payment Date],  
    C.Last_Transaction_Date as [Last Transaction Date],  
    COALESCE(LT.Total_Amount, 0) AS [Last Transaction Amount],
    COALESCE(LSD.Entry_Date, 0) AS [Last Sales Date],
    COALESCE(TP.Total_Purchased, 0) - COALESCE(TR.Total_Returned, 0) AS [Total Amount Spent],
    C.Instagram,
    C.Country

FROM 
    CLIENTS C
LEFT JOIN 
    Client_Payment_Details CPD ON C.id = CPD.C_ID
LEFT JOIN 
    LastTransaction LT ON C.id = LT.C_ID AND LT.rn = 1
LEFT JOIN 
    LastSalesDate LSD ON C.id = LSD.C_ID AND LSD.srn = 1
LEFT JOIN 
    TotalPurchases TP ON C.id = TP.C_ID
LEFT JOIN 
    TotalReturns TR ON C.id = TR.C_ID

WHERE 
    C.delete_flag = '0' "

        ' Filters are appended before the GROUP BY text, so they act as WHERE conditions on
        ' individual client rows.
        If RB_QTY_Greater_Zero.Checked Then
            sql += "  And ( C.account_balance >0 Or C.Account_Balance_Gold >0 Or C.Account_Balance_Silver >0 )"
        ElseIf RB_QTY_Less_Zero.Checked Then
            sql += " and (C.account_balance < 0 or C.Account_Balance_Gold <0 Or C.Account_Balance_Silver <0 ) "
        End If

        If T_LookUp.Text <> "" Then
            sql += " And (C.name Like @LookUp  or C.Mobile like  @LookUp)  "
        End If

        If CB_Warehouse.Text <> "" Then
            sql += " and C.Warehouse = @Warehouse  "
        End If

        If CB_Group.Text <> "" Then
            sql += " and C.Groups = @Group"
        End If

        If T_Ring_Size.Text <> "" Then
            sql += " and C.Ring_Size like @Ring_Size  "
        End If

        If CB_Last_Transaction_Less.Checked = True Then
            sql += " and C.Last_Transaction_Date <= @Last_Transaction "
        ElseIf CB_Between.Checked = True Then
            sql += " and C.Last_Transaction_Date between @From and @To   "
        End If

        ' Must list every non-aggregated column in the SELECT. A column added there has to be
        ' added here too, or the query fails.
        sql += " GROUP BY 
    C.id, C.Name, C.account_balance, C.Account_Balance_Gold, C.Account_Balance_Silver,C.mobile, C.email, 
    C.Ring_Size, C.address, C.Town, C.State, C.PostCode, C.Active_Date, 
    C.Fidelity_Discount, C.Reference, C.REMARKS, C.Last_Transaction_Date, 
    C.Instagram, C.Country, 
    LT.Total_Amount, LSD.Entry_Date, 
    TP.Total_Purchased, TR.Total_Returned"

        ' check_DG runs after the grid is rebound, so the print button reflects the new row count.
        load_grid()
        check_DG()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the Z_Clients staging table, inserts one row per client row in the grid, then opens
    ''' the print form selected by the dynamic-layout flag. Every row receives the same grand total
    ''' from T_Total, and all values are sent as NVarChar text.
    ''' </summary>
    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles B_Print_Report.Click

        sql = " delete Z_Clients"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim x As Int16 = 0
        Do
            ' Apostrophes in names become spaces before storage.
            Dim sN As String = Replace(DG.Item("NAME", x).Value.ToString(), "'", " ")
            sN = Replace(DG.Item("NAME", x).Value.ToString(), "'", " ")
            sql = "insert into Z_Clients (Client_ID,Name,account_balance,Account_Balance_Gold,mobile,email, 
                                 Last_Payment_Date ,
           Active_Date,Last_Transaction_Date, Last_Payment_Amount,total,Last_Sales_Date,Reference)
Values (@Client_ID,@Name,@account_balance,@Account_Balance_Gold,@mobile,@email, 
                                 @Last_Payment_Date ,
           @Active_Date,@Last_Transaction_Date, @Last_Payment_Amount,@total,@Last_Sales_Date,@Reference)"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.Parameters.Add("@Client_ID", SqlDbType.NVarChar).Value = DG.Item("CLIENT ID", x).Value.ToString()
            cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = sN
            cmd.Parameters.Add("@account_balance", SqlDbType.NVarChar).Value = DG.Item("Balance", x).Value.ToString()
            cmd.Parameters.Add("@Account_Balance_Gold", SqlDbType.NVarChar).Value = DG.Item("Balance 995", x).Value.ToString()

            cmd.Parameters.Add("@mobile", SqlDbType.NVarChar).Value = DG.Item("mobile", x).Value.ToString()
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = DG.Item("email", x).Value.ToString()
            cmd.Parameters.Add("@Last_Payment_Date", SqlDbType.NVarChar).Value = DG.Item("Last Payment Date", x).Value.ToString()
            cmd.Parameters.Add("@Active_Date", SqlDbType.NVarChar).Value = DG.Item("Active_Date", x).Value.ToString()
            cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = DG.Item("Last Transaction Date", x).Value.ToString()
            cmd.Parameters.Add("@Last_Payment_Amount", SqlDbType.NVarChar).Value = DG.Item("Last Transaction Amount", x).Value.ToString()

            cmd.Parameters.Add("@total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Last_Sales_Date", SqlDbType.NVarChar).Value = DG.Item("Last Sales Date", x).Value.ToString()
            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = DG.Item("Reference", x).Value.ToString()
            cmd.ExecuteNonQuery()
            con.Close()
            x = x + 1
        Loop Until x = DG.Rows.Count - 1
        If Frm_Main.Dynamic_Print_Layouts = "1" Then
            Frm_Print_Clients_Dynamic.Show()
        Else
            Frm_Print_Clients.Show()
        End If


    End Sub

    ''' <summary>
    ''' Sends one SMS per client row under a single new bulk ID: the current maximum plus 1, or "1"
    ''' when MAX returns NULL on an empty table. Numbers get the same 8-digit normalization as the
    ''' WhatsApp button, and numbers of other lengths are sent unchanged.
    ''' </summary>
    Private Sub Button1_Click_3(sender As Object, e As EventArgs) Handles Button1.Click
        If T_SMS_Body.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Return
        End If
        If CB_Sender_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Return
        End If

        'Retrieving Bulk ID MAx
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()

        Bulk_ID = dt2.Rows(0).ItemArray(0).ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        Do While Count < DG.RowCount - 1
            Mob = DG.Item("mobile", Count).Value.ToString().Trim()
            MMobile = Mob
            '------961
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" + Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" + Mob
            End If

            SMS_Body = T_SMS_Body.Text
            ' The greeting is placed before the typed body using the client name from column 2.
            If CB_SMS_Client_Name.Checked = True Then
                SMS_Body = "Dear " & DG.Item(2, Count).Value.ToString().Trim() & ", " + SMS_Body
            End If
            If CB_Balance.Checked = True Then
                ' The test compares text, so only a balance rendered exactly as "0" is left out.
                ' The gold line always carries a gram suffix.
                If DG.Item(3, Count).Value.ToString().Trim() <> "0" Then
                    SMS_Body += vbCrLf & Frm_Main.Main_Currency_Label & " balance :" & DG.Item(3, Count).Value.ToString().Trim()
                End If
                If DG.Item(4, Count).Value.ToString().Trim() <> "0" Then
                    SMS_Body += vbCrLf & " Gold balance :" & DG.Item(4, Count).Value.ToString().Trim() & "(g)"
                End If

            End If
            Dim sResult As String
            Try
                ' A failing send is ignored, so one bad number does not stop the remaining
                ' messages.
                sResult = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, SMS_Body, CB_Sender_ID.Text)
            Catch
            End Try

            SMS_Body = T_SMS_Body.Text
            Count += 1
        Loop
        Cls_Other_Functions.LocalizedMsgBox("SMS Sending in Progress...Press Ok and Wait", MsgBoxStyle.Information, "")
        ' Closing the form ends the run, so the never-reset Count is not reused by a second click
        ' on this instance.
        Me.Close()
        T_SMS_Body.Clear()
    End Sub
End Class
