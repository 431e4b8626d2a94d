' Runs the main form's scale check, daily-session gating, dashboard counters, online-order polling
' and menu commands. The scale check opens and closes the configured serial port, applies the line
' settings and reloads the balance filters. load_Daily_Management reads the open operating day and
' sets the session fields that Load_Orders_Counter later binds as query parameters, so it has to
' run first for the counters to match the current day. Every query method except the order poll
' reuses the form-level sql, cmd, adp and con fields and reads single values back through the
' DG_Temp grid, so each call overwrites what the previous one left there. Menu handlers set
' Receiver or Type strings on shared form instances and then show them.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Drawing.Printing
Imports System.IO.Ports
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Initialisation"

#End Region
#Region "Scale"
    ''' <summary>
    ''' Opening the port is what proves the scale is reachable; the port is closed straight away and
    ''' the settings below are applied to the closed port object. An empty Com_Port skips the whole
    ''' check and leaves the connection label untouched. Any exception in the block, including one
    ''' from the filter query, ends with the "Not-Connected" label even when the port itself opened.
    ''' </summary>
    Public Sub Check_Scale_Connectivity()

        If Com_Port <> "" Then
            Try
                comPort1 = My.Computer.Ports.OpenSerialPort(Com_Port)
                ' A failure while closing is swallowed so that it does not count as a failed
                ' connection.
                Try
                    comPort1.Close()
                Catch

                End Try
                ' These flags hold the port state as it is after the close attempt, not while it
                ' was open.
                blOpen_C1 = comPort1.IsOpen
                blRtsEnabled_C1 = comPort1.RtsEnable
                ' The read timeout is in milliseconds, so 90000 waits up to 90 seconds for scale
                ' data.
                comPort1.ReadTimeout = 90000

                comPort1.BaudRate = BaudRate
                comPort1.DataBits = DataBits
                ' Any text other than the four names selects Mark parity.
                If Parity = "None" Then
                    comPort1.Parity = System.IO.Ports.Parity.None
                ElseIf Parity = "Even" Then
                    comPort1.Parity = System.IO.Ports.Parity.Even
                ElseIf Parity = "Odd" Then
                    comPort1.Parity = System.IO.Ports.Parity.Odd
                ElseIf Parity = "Space" Then
                    comPort1.Parity = System.IO.Ports.Parity.Space
                Else
                    comPort1.Parity = System.IO.Ports.Parity.Mark
                End If

                ' Unrecognised text leaves the stop bits unchanged.
                If StopBits = "None" Then
                    comPort1.StopBits = System.IO.Ports.StopBits.None
                ElseIf StopBits = "One" Then
                    comPort1.StopBits = System.IO.Ports.StopBits.One
                ElseIf StopBits = "OnePointFive" Then
                    comPort1.StopBits = System.IO.Ports.StopBits.OnePointFive
                ElseIf StopBits = "Two" Then
                    comPort1.StopBits = System.IO.Ports.StopBits.Two
                End If
                ' As with stop bits, handshake text that matches none of the four names keeps the
                ' port's current handshake.
                If Handshake = "None" Then
                    comPort1.Handshake = System.IO.Ports.Handshake.None
                ElseIf Handshake = "RequestToSendXOnXOff" Then
                    comPort1.Handshake = System.IO.Ports.Handshake.RequestToSendXOnXOff
                ElseIf Handshake = "RequestToSend" Then
                    comPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
                ElseIf Handshake = "XOnXOff" Then
                    comPort1.Handshake = System.IO.Ports.Handshake.XOnXOff

                End If

                ' The label is set before the filter query runs, so a failing query replaces it
                ' with the not-connected text in the Catch.
                L_Connection.Text = "Balance Connected"
                L_Connection.Visible = True
                '************************  Filter Set up
                ds_Balance_Filters.Clear()
                sql = "select Filter from Setup_Balance_Filters "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_Balance_Filters)
                con.Close()
                '********************
            Catch
                ' The connection may already be closed or never opened, so a failure here is
                ' ignored.
                Try
                    con.Close()
                Catch

                End Try
                L_Connection.Text = "Balance Not-Connected"
                L_Connection.Visible = True
            End Try
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs whatever query the caller has already placed in the shared sql field, with no
    ''' parameters. Finally closes the connection even when Fill throws, and the exception then
    ''' reaches the caller because nothing here catches it.
    ''' </summary>
    Public Sub load_Daily_Management()
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Temp As New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
        Finally
            con.Close()
        End Try
        ' The result goes through DG_Temp, so the branch below counts grid rows rather than table
        ' rows.
        DG_Temp.DataSource = dt_Temp
        ' A count of one is read as "no open day", which is the case when the grid shows only its
        ' blank new-entry row. The operation buttons are then disabled and the menu item offers to
        ' start a day.
        If DG_Temp.RowCount() = 1 Then
            Cls_Other_Functions.LocalizedMsgBox(" Start Day is not Executed Yet", MsgBoxStyle.Exclamation, "")
            MI_Operations.Enabled = False
            B_Production_Orders.Enabled = False
            B_Sales_New.Enabled = False
            B_Repair_Orders.Enabled = False
            B_Online_Orders.Enabled = False
            B_Sales_Orders.Enabled = False
            B_Gold_Purchase.Enabled = False
            B_Cash_Management.Enabled = False
            B_Consignment_Actions.Enabled = False
            B_Consignment_New.Enabled = False
            B_Consignment_Open.Enabled = False
            B_Factory_Operations.Enabled = False
            B_Other_Operations.Enabled = False
            B_Check_Status.Enabled = False
            MI_Start_Day.Text = "Start Day"
        Else
            ' The first column of the first row is taken as the operating day and the second as
            ' its order ID. Load_Orders_Counter later binds both values as parameters.
            Operation_Day = DG_Temp(0, 0).Value.ToString
            Operation_Day_Order_ID = DG_Temp(1, 0).Value.ToString
            DAY_FLAG = 1
            MI_Start_Day.Text = "End Day"
            MI_Operations.Enabled = True
            B_Production_Orders.Enabled = True
            B_Sales_New.Enabled = True
            B_Repair_Orders.Enabled = True
            B_Online_Orders.Enabled = True
            B_Sales_Orders.Enabled = True
            B_Gold_Purchase.Enabled = True
            B_Cash_Management.Enabled = True
            B_Consignment_Actions.Enabled = True
            B_Consignment_New.Enabled = True
            B_Consignment_Open.Enabled = True
            B_Factory_Operations.Enabled = True
            B_Other_Operations.Enabled = True
            B_Check_Status.Enabled = True
            ' Only the open-day branch touches this item; the no-day branch leaves its enabled
            ' state as it was.
            NewExpensesEntryToolStripMenuItem.Enabled = True
            FLAG = 1
            ' The shift is always set to "1" here, and that value becomes the Shift_ID filter for
            ' the open-order and consignment counts.
            Shift_Id = "1"
        End If

    End Sub

#Region "Master Tools Strip"
    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Change_Password.Click
        Frm_Password_Change.Show()
    End Sub
    ''' <summary>
    ''' Closes the login form instance rather than this form.
    ''' </summary>
    Private Sub LogOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogOutToolStripMenuItem.Click
        Frm_LOGO.Close()
    End Sub
#End Region

#Region "Clock"
    ''' <summary>
    ''' Each tick writes the current date and time, converted to text by the default conversion,
    ''' into both clock text boxes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        T_CLOCK.Text = Date.Now
        T_Clock_Temp.Text = Date.Now
    End Sub
#End Region

#Region "Tools Strip"
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' The bare program name is resolved through the system path by the shell.
        Process.Start("calc")
    End Sub

    Private Sub NotePadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotePadToolStripMenuItem.Click
        Process.Start("Notepad")
    End Sub


#End Region


#Region "Users"
    ''' <summary>
    ''' The "New" receiver string puts the shared user form into its new-entry mode before it is
    ''' shown.
    ''' </summary>
    Private Sub NewUserToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_New_User.Click
        Frm_New_User.Receiver = "New"
        Frm_New_User.Show()
    End Sub
    Private Sub UserMaintenanceToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_User_Maintenance.Click
        Frm_User_Maintenance.Show()
    End Sub

#End Region

#Region "Help"
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    ''' <summary>
    ''' Passing an address to Process.Start opens it with the system's default handler.
    ''' </summary>
    Private Sub SMSReportAndStatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SMSReportAndStatisticsToolStripMenuItem.Click
        Dim web_addess As String = "http://www.sms-portal.example/bulksms.html"
        Process.Start(web_addess)
    End Sub
#End Region

#Region "Setup"
    Private Sub DailyRatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyRatesToolStripMenuItem.Click
        Frm_Setup_Exchange_Rates.Show()
    End Sub
#End Region

#Region "Toolstrip Front Desk"
    ''' <summary>
    ''' Has no Handles clause, so nothing in this class wires it to an event.
    ''' </summary>
    Private Sub TB_New_Patient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Puts the shared client form instance into new-entry state: the ID label is hidden, only Save
    ''' is enabled, Receiver is cleared and the country defaults from settings.
    ''' </summary>
    Private Sub NewClientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewClientToolStripMenuItem.Click
        Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
        Frm_Accounts_Client_New.L_Client_ID.Visible = False
        Frm_Accounts_Client_New.B_Update1.Enabled = False
        Frm_Accounts_Client_New.B_Delete1.Enabled = False
        Frm_Accounts_Client_New.B_Save1.Enabled = True
        Frm_Accounts_Client_New.Receiver = ""
        Frm_Accounts_Client_New.CB_Country.Text = Default_Client_Country
        Frm_Accounts_Client_New.Show()
    End Sub

    ''' <summary>
    ''' The shared lookup form branches on its Receiver string; "Client Profile" selects the
    ''' client-update flow.
    ''' </summary>
    Private Sub UpdateClientInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateClientInformationToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Profile"
        Frm_LookUp.Show()
    End Sub


    ''' <summary>
    ''' Prepares the supplier form for a new entry like the client version, but sets no Receiver or
    ''' default country.
    ''' </summary>
    Private Sub NewSupplierToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewSupplierToolStripMenuItem.Click
        Frm_Accounts_Supplier_New.Text = "Accounts -> Supplier -> New"
        Frm_Accounts_Supplier_New.L_Supplier_ID.Visible = False
        Frm_Accounts_Supplier_New.B_Update.Enabled = False
        Frm_Accounts_Supplier_New.B_Delete.Enabled = False
        Frm_Accounts_Supplier_New.B_Save.Enabled = True
        Frm_Accounts_Supplier_New.Show()
    End Sub

    Private Sub UpdateSupplierInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateSupplierInformationToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Profile"
        Frm_LookUp.Show()
    End Sub
#End Region

#Region "Toolstrip Clinic"
    ''' <summary>
    ''' An empty handler, so clicking this item does nothing here.
    ''' </summary>
    Private Sub MI_Maintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Maintenance.Click

    End Sub

#End Region

#Region "Check New Orders"
    ''' <summary>
    ''' Works only for one configured business name and only when online-order notification is on.
    ''' Each tick notifies at most one order, then refreshes the count of new orders. It uses its
    ''' own connection, built from the app setting, so the shared con is not disturbed.
    ''' </summary>
    Private Sub TIMER_Orders_Counter_Tick(sender As Object, e As EventArgs) Handles TIMER_Orders_Counter.Tick
        If Business_Name = "Northwind Gems" And Online_Order_Notification = 1 Then
            Dim con_remote As New SqlConnection()
            con_remote.ConnectionString = ConfigurationManager.AppSettings.Get("Second Account Connectionstring")
            ' Any failure in the poll is swallowed, which leaves the new-orders label showing its
            ' previous value.
            Try
                'Orders section

                sql = "select top 1 U.Client_Name, O.ID FROM Order_Main O, Users U 
                    where O.Client_ID=U.Client_ID and O.notification_flag is null and O.status='new' and o.Delete_Flag is null "
                Dim cmd As SqlCommand = New SqlCommand(sql, con_remote)
                Dim adp As SqlDataAdapter = New SqlDataAdapter(cmd)
                Dim ds_temp As New DataTable()
                con_remote.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds_temp)
                con_remote.Close()

                ' The flag is written before the message box opens. The next tick then skips this
                ' order even while the box is still open, so each order is announced once.
                If ds_temp.Rows.Count > 0 Then
                    Dim Client_Name As String
                    Client_Name = ds_temp.Rows(0).Item("Client_Name").ToString

                    sql = "Update Order_Main set notification_flag= '1' where id = @ID "
                    cmd = New SqlCommand(sql, con_remote)
                    ' The order ID is passed as its text form in a parameter.
                    cmd.Parameters.AddWithValue("@ID", ds_temp.Rows(0).Item("ID").ToString)
                    con_remote.Open()
                    cmd.ExecuteNonQuery()
                    con_remote.Close()

                    MessageBox.Show(Me, "New Order received from " + Client_Name, "Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If


                ' This count ignores notification_flag, so orders that were already announced are
                ' still included.
                sql = "Select count(ID) FROM Order_Main  where status='new' and Delete_Flag is Null "
                cmd = New SqlCommand(sql, con_remote)
                con_remote.Open()
                RowCount = Convert.ToInt32(cmd.ExecuteScalar())
                con_remote.Close()

                ' A count can't be negative, so the else branch only ever produces the zero text.
                If RowCount > 0 Then
                    L_New_Orders.Text = "New Order: " + RowCount.ToString
                Else
                    L_New_Orders.Text = "New Order: 0"
                End If
            Catch
                Try
                    con_remote.Close()
                Catch

                End Try
            End Try
        End If
    End Sub
#End Region
#Region "Load open orders"
    ''' <summary>
    ''' Each count runs in its own Try, so a failing query leaves only its own label stale and the
    ''' later counts still run. Birthday and, when enabled, payment-reminder counts are refreshed at
    ''' the end.
    ''' </summary>
    Public Sub Load_Orders_Counter()
        Try
            sql = " Select Count(om.ID)   from Order_Main om, Clients C where  C.ID=om.C_ID And  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_Id  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0'"
            cmd = New SqlCommand(sql, con)
            ' If() replaces Nothing with an empty string so that a parameter value is always
            ' supplied, even before load_Daily_Management has set the session fields.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_Id, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
            con.Close()
            DG_Temp.DataSource = dt_Temp
            ' Orders_Open keeps the count as text. On failure it keeps its previous value, unlike
            ' Consignment_Open below.
            Orders_Open = DG_Temp(0, 0).Value.ToString
            L_Open_Orders.Text = "Open Orders:  " + DG_Temp(0, 0).Value.ToString
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try
        Try
            ' Resetting first means a failed consignment query leaves "0" instead of an older
            ' count.
            Consignment_Open = "0"
            sql = " Select Count(om.ID)   from Consignment_Main om, Clients C where  C.ID=om.C_ID And  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_Id  and Shift_ID=@Shift_ID and om.delete_Flag='0' and om.O_Status='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_Id, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp1 As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp1)
            con.Close()
            DG_Temp.DataSource = dt_Temp1
            Consignment_Open = DG_Temp(0, 0).Value.ToString
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try

        Try
            ' Failed bulk SMS rows in either the '0' or 'R0' status count as pending.
            sql = "select count(ID) FROM Bulk_SMS_Failure where Status in ('0','R0') "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
            con.Close()
            DG_Temp.DataSource = dt_Temp
            L_Pending_SMS.Text = "Pending SMS: " + DG_Temp(0, 0).Value.ToString
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try

        Try
            sql = "select count(ID) FROM Scheduled_Messages where Status ='Pending' and Delete_Flag='0' 
            and Entry_Date < @Entry_Date"
            cmd = New SqlCommand(sql, con)
            ' The bound is tomorrow's date at midnight, so entries made at any time today or
            ' earlier are counted.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(DateAdd(DateInterval.Day, 1, Today)))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
            con.Close()
            DG_Temp.DataSource = dt_Temp
            L_Scheduled_Messages.Text = "Scheduled MSG: " + DG_Temp(0, 0).Value.ToString
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try

        ' Runs after the four counts regardless of whether any of them failed.
        Load_Bday_Counters()
        'Orders setting
        If Online_Order_Notification = 1 Then
            L_New_Orders.Visible = True
        Else
            L_New_Orders.Visible = False
        End If
        If Future_Payments_Reminder = "1" Then
            Load_Payment_Reminders()
        End If
    End Sub
#End Region

#Region "Load Payment Reminders "
    ''' <summary>
    ''' Counts unprocessed, undeleted reminders from today through five days ahead. BETWEEN includes
    ''' both ends, so with the midnight bounds from Today a date-only reminder falls within six
    ''' calendar days: today plus the next five.
    ''' </summary>
    Public Sub Load_Payment_Reminders()

        Try
            sql = "select count(ID) FROM Payment_Reminders
                Where Process_Flag='0' and delete_Flag='0'
                and Reminder_Date between @From_Date and @To_Date
                
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From_Date", CStr(Today()))
            cmd.Parameters.AddWithValue("@To_Date", CStr(DateAdd(DateInterval.Day, 5, Today)))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
            con.Close()
            DG_Temp.DataSource = dt_Temp
            L_Payment_Reminders.Text = "Payment Reminders: " + DG_Temp(0, 0).Value.ToString
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try

    End Sub

#End Region

#Region "Load Bday counter"
    ''' <summary>
    ''' Counts opted-in, undeleted clients whose birth month and day match today, whatever the birth
    ''' year. COUNT(Mobile) skips clients whose mobile is NULL.
    ''' </summary>
    Public Sub Load_Bday_Counters()
        Try
            sql = " select Count(Mobile) from Clients where delete_Flag='0'  and Month(DOB) = @Month and  Day(DOB)= @Day and bday_Flag='1' "

            cmd = New SqlCommand(sql, con)
            ' Month and day are sent as separate text parameters because the query compares them
            ' with Month(DOB) and Day(DOB).
            cmd.Parameters.AddWithValue("@Month", CStr(DateAndTime.Month(Today)))
            cmd.Parameters.AddWithValue("@Day", CStr(DateAndTime.Day(Today)))
            adp = New SqlDataAdapter(cmd)
            Dim dt_Temp As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Temp)
            con.Close()
            DG_Temp.DataSource = dt_Temp
            ' CInt turns the grid text back into a number, and a value that can't be converted is
            ' caught below, leaving the label unchanged.
            L_Birthday.Text = "Birthday: " & CInt(DG_Temp(0, 0).Value.ToString)
        Catch
            Try
                con.Close()
            Catch

            End Try
        End Try


    End Sub

#End Region

#Region "Setup"

    Private Sub AdjustmentNewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdjustmentNewToolStripMenuItem.Click
        Frm_Operations_Adjustments_New.Show()
    End Sub

    ''' <summary>
    ''' The expense form is opened for a new entry of type "Expense";
    ''' SupplierINToolStripMenuItem_Click uses the same form with type "Supplier".
    ''' </summary>
    Private Sub NewExpensesEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewExpensesEntryToolStripMenuItem.Click
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub ExpenseTypeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpenseTypeToolStripMenuItem.Click
        Frm_Setup_Expenses.Show()

    End Sub

    ''' <summary>
    ''' "Supplier Payment" sends the shared lookup into the supplier payment-voucher flow.
    ''' </summary>
    Private Sub NewPaymentVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPaymentVoucherToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Show()
    End Sub


    Private Sub BankAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Bank_Accounts.Click
        Frm_Accounts_Banks.Show()
    End Sub

#End Region

#Region "Toolstrip Reports"

    Private Sub ListOfSuppliersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOfSuppliersToolStripMenuItem.Click
        Frm_Reports_Suppliers.Show()
    End Sub

    Private Sub AdjustmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdjustmentsToolStripMenuItem.Click
        Frm_Reports_Adjustments.Show()
    End Sub


    Private Sub ListOfClientsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListOfClientsToolStripMenuItem.Click
        Frm_Reports_Clients.Show()
    End Sub

    Private Sub NewReceiptVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewReceiptVoucherToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Payment"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' The "PRINT" receiver opens the receipt-voucher lookup in reprint mode.
    ''' </summary>
    Private Sub RePrintReceiptVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RePrintReceiptVoucherToolStripMenuItem.Click
        Frm_Lookup_RV.receiver = "PRINT"
        Frm_Lookup_RV.Show()
    End Sub


    Private Sub SupplierStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub ClientStatementToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub


    Private Sub BanksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BanksToolStripMenuItem.Click
        Frm_Setup_Banks.Show()
    End Sub

    Private Sub CardTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CardTypesToolStripMenuItem.Click
        Frm_Setup_Cards_Type.Show()
    End Sub


    Private Sub BankAccountHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MI_Reports_Bank_Account_History.Click
        Frm_Reports_Bank_Account_History.Show()
    End Sub

    Private Sub FundsManagementLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FundsManagementLogToolStripMenuItem.Click
        Frm_Reports_Fund_Statement.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so this class never calls it.
    ''' </summary>
    Private Sub DeletedExpensesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Frm_Reports_Deleted_Expenses.Show()
    End Sub

    Private Sub StockReportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockReportToolStripMenuItem1.Click
        Frm_Reports_Inventory_New.Show()
    End Sub

    ''' <summary>
    ''' "Client PV" routes the shared lookup to client payment vouchers, as distinct from the
    ''' supplier payment flow.
    ''' </summary>
    Private Sub NewPaymentVoucherToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPaymentVoucherToolStripMenuItem1.Click
        Frm_LookUp.Receiver = "Client PV"
        Frm_LookUp.Show()
    End Sub

    Private Sub RePrintPaymentVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem.Click
        Frm_LookUp_Client_PV.receiver = "PRINT"
        Frm_LookUp_Client_PV.Show()
    End Sub
    ''' <summary>
    ''' Empty and not wired to any event.
    ''' </summary>
    Private Sub BuyGoldDiamondReportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Has no Handles clause; it repeats the "Client Payment" lookup that
    ''' NewReceiptVoucherToolStripMenuItem_Click opens.
    ''' </summary>
    Private Sub ClientReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_LookUp.Receiver = "Client Payment"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so this supplier entry path is not reached from this class.
    ''' </summary>
    Private Sub SupplierINToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Operations_Expenses_New.Type = "Supplier"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    ''' <summary>
    ''' The Type set on the shared voucher lookup decides which voucher kind it lists; this item
    ''' picks expense vouchers.
    ''' </summary>
    Private Sub RePrintPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPVToolStripMenuItem.Click
        Frm_Lookup_PV.Type = "Expense"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub

    ''' <summary>
    ''' Uses the same lookup as the expense reprint but sets Type to "Supplier" for supplier
    ''' vouchers.
    ''' </summary>
    Private Sub RePrintPaymentVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem1.Click
        Frm_Lookup_PV.Type = "Supplier"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub

    ''' <summary>
    ''' Has no Handles clause; it would open the delete form with type "Supplier".
    ''' </summary>
    Private Sub DeleteSupplierINToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Operations_Delete_Expense.Type = "Supplier"
        Frm_Operations_Delete_Expense.Show()
    End Sub

#End Region

End Class
