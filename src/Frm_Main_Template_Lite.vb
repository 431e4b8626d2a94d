' Main menu window that routes the user to the rest of the program; almost every handler just
' shows another form, often after setting its Receiver, receiver or Type field so that one shared
' lookup, entry or delete form knows which task to run. On load it copies tenant, server and
' directory settings from Frm_Main, builds the SQL connection from the config file and reads the
' newest exchange and metal rates into public string fields. On closing it refuses while any
' sales, production or purchase order form is open, then asks for confirmation. On the machine
' named as the database server it also offers a backup that stops the SQL Server instance service,
' copies the data and log files into weekday folders on three targets, and starts the service
' again.
Imports System
Imports System.IO
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports System.Convert
Imports System.Math
Imports System.String
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Public Class Frm_Main_Template_Lite
    ''' <summary>
    ''' Public so other forms can reach them; of these, only Counter and Sender_ID are assigned in
    ''' this form, both during Load.
    ''' </summary>
    Public Printer_Orders_1, Printer_Orders_2, Printer_Cashier, Counter, Sender_ID, Operation_Day, Operation_Day_Order_ID, Employee, Shift_Id, State_Tax, Additional_Tax, Excise_Tax As String
    Dim buffer As String
    Dim Com_Port, Temp_ID, Identifier As String
    Public comPort1 As SerialPort
    Public ComPort As SerialPort
    Dim blOpen_C, blOpen_C1 As Boolean
    Dim blRtsEnabled_C, blRtsEnabled_C1 As Boolean
    Public Crystal_Report, Soft_Name, Gold_Ounce, Promotion, Orders_Open, Orders_Unpaid As String
    ''' <summary>
    ''' Backup paths, reloaded from Frm_Main at the start of every Backup call; the three directory
    ''' fields then get the weekday folder appended, so repeated backups do not stack weekday
    ''' folders onto each other.
    ''' </summary>
    Dim Google_Drive_Directory, MDF, LDF, PC_Drive_Directory, USB_Drive_Directory, Source As String
    Dim service As System.ServiceProcess.ServiceController
    Dim Stock_Type, Price, Gold_Labor_Selling_Price_Gram, Selling_Price_Gram, Gold_Weight, Margin_Profit As String
    ''' <summary>
    ''' Set to 1 by the Switch User menu just before this form closes; nothing here resets it to 0.
    ''' </summary>
    Public Switch_User_Flag As Integer = 0
    Dim sql, Client_ID, Client_Name, Mobile As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter
    Public Tenant, Server_NAME, Instance_Name As String
    Public DAY_FLAG As Integer
    Public FLAG As Integer
    Public GIVE_ACCESS As String
    ''' <summary>
    ''' Currency rates as strings, filled by Load_Gold_Rates from the newest Exchange_Rates row;
    ''' they stay Nothing if that table is empty.
    ''' </summary>
    Public LBP_RATE_SELL, LBP_RATE_Buy, EURO_RATE_SELL, EURO_RATE_BUY As String
    Public Silver_Ounce, Silver_925_Buying, Silver_925_Selling As String

    ''' <summary>
    ''' The _Real buying rates come from their own columns, separate from the plain Gold_Buying_*
    ''' rates below.
    ''' </summary>
    Public Gold_Buying_18K_Real, Gold_Buying_21K_Real, Gold_Buying_14K_Real, Gold_Buying_24K_Real, Gold_Buying_22K_Real As String
    Public Gold_Buying_18K, Gold_Buying_21K, Gold_Buying_14K, Gold_Buying_24K, Gold_Buying_22K As String
    Public Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_22K, Gold_Selling_14K, Gold_Selling_24K As String

    Private Sub ExpenseTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseTypeToolStripMenuItem.Click
        Frm_Setup_Expenses.Show()
    End Sub

    Private Sub NewClientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewClientToolStripMenuItem.Click
        ' Puts the client form into create mode: no ID label, Update and Delete disabled, only
        ' Save enabled, and an empty Receiver.
        Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
        Frm_Accounts_Client_New.L_Client_ID.Visible = False
        Frm_Accounts_Client_New.B_Update1.Enabled = False
        Frm_Accounts_Client_New.B_Delete1.Enabled = False
        Frm_Accounts_Client_New.B_Save1.Enabled = True
        Frm_Accounts_Client_New.Receiver = ""
        Frm_Accounts_Client_New.Show()
    End Sub

    Private Sub UpdateClientInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateClientInformationToolStripMenuItem.Click
        ' Frm_LookUp is one form shared by many menu items; the Receiver string set before Show is
        ' the only thing that tells these calls apart.
        Frm_LookUp.Receiver = "Client Profile"
        Frm_LookUp.Show()
    End Sub

    Private Sub NewReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewReceiptVoucherToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Payment"
        Frm_LookUp.Show()
    End Sub

    Private Sub NewPaymentVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles NewPaymentVoucherToolStripMenuItem1.Click
        Frm_LookUp.Receiver = "Client PV"
        Frm_LookUp.Show()
    End Sub
    Private Sub RePrintPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem.Click
        ' The same voucher lookup forms are reused; "PRINT" in receiver selects reprinting an
        ' existing voucher.
        Frm_LookUp_Client_PV.receiver = "PRINT"
        Frm_LookUp_Client_PV.Show()
    End Sub
    Private Sub RePrintReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintReceiptVoucherToolStripMenuItem.Click
        Frm_Lookup_RV.receiver = "PRINT"
        Frm_Lookup_RV.Show()
    End Sub

    Private Sub NewAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewAccountToolStripMenuItem.Click
        Frm_Accounts_Other_New.Text = "Accounts -> Other Accounts -> New"
        ' Create mode for another-account entry, the same pattern as the new client and new
        ' supplier items.
        Frm_Accounts_Other_New.L_Supplier_ID.Visible = False
        Frm_Accounts_Other_New.B_Update.Enabled = False
        Frm_Accounts_Other_New.B_Delete.Enabled = False
        Frm_Accounts_Other_New.B_Save.Enabled = True
        Frm_Accounts_Other_New.Show()
    End Sub

    Private Sub UpdateAccountInfromationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateAccountInfromationToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Accounts Profile"
        Frm_LookUp.Show()
    End Sub

    Private Sub NewSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSupplierToolStripMenuItem.Click
        Frm_Accounts_Supplier_New.Text = "Accounts -> Supplier -> New"
        Frm_Accounts_Supplier_New.L_Supplier_ID.Visible = False
        Frm_Accounts_Supplier_New.B_Update.Enabled = False
        Frm_Accounts_Supplier_New.B_Delete.Enabled = False
        Frm_Accounts_Supplier_New.B_Save.Enabled = True
        Frm_Accounts_Supplier_New.Show()
    End Sub

    Private Sub UpdateSupplierInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateSupplierInformationToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Profile"
        Frm_LookUp.Show()
    End Sub

    Private Sub SwitchUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwitchUserToolStripMenuItem.Click
        ' Clears the login fields before this form closes, so the login form opens empty for the
        ' next user.
        Switch_User_Flag = 1
        Frm_Login.T_USER.Text = ""
        Frm_Login.t_password.Text = ""
        Frm_Login.T_Code.Text = ""
        ' Closing runs the FormClosing handler, so the open-order checks and the exit confirmation
        ' apply here too; if the user answers No, the close is cancelled but the flag and the
        ' cleared login fields stay as set.
        Me.Close()

    End Sub

    Private Sub AdjustmentNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentNewToolStripMenuItem.Click
        Frm_Operations_Adjustments_New.Show()
    End Sub

    Private Sub NewExpensesEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewExpensesEntryToolStripMenuItem.Click
        ' Same setup as the Button3 handler below: an expense entry form in NEW mode.
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub ExpensePaymentNewPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentNewPVToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Account Payment"
        Frm_LookUp.Show()
    End Sub

    Private Sub RePrintPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPVToolStripMenuItem.Click
        ' Both payment voucher reprint items open Frm_Lookup_PV in print mode; Type "Expense" or
        ' "Supplier" selects which vouchers it works on.
        Frm_Lookup_PV.Type = "Expense"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub

    Private Sub RePrintPaymentVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem1.Click
        Frm_Lookup_PV.Type = "Supplier"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub

    Private Sub GoldPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldPurchaseToolStripMenuItem.Click
        Frm_Operations_Purchase_From_Supplier.Receiver = "NEW"
        Frm_Operations_Purchase_From_Supplier.Show()
    End Sub

    Private Sub NewPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewPaymentVoucherToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Show()
    End Sub
    Private Sub MI_Operations_CLients_Client_Statement_Click(sender As Object, e As EventArgs) Handles MI_Operations_CLients_Client_Statement.Click
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub


    Private Sub AdjustmentRCPVGoldPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentRCPVGoldPurchaseToolStripMenuItem.Click
        Frm_Operations_Adjustment_RV_PV.Show()
    End Sub

    Private Sub DeleteExpenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteExpenseToolStripMenuItem.Click
        ' One delete form serves both expenses and supplier purchases, selected by Type.
        Frm_Operations_Delete_Expense.Type = "Expense"
        Frm_Operations_Delete_Expense.Show()
    End Sub

    Private Sub DeletePurchaseFromSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletePurchaseFromSupplierToolStripMenuItem.Click
        Frm_Operations_Delete_Expense.Type = "Supplier"
        Frm_Operations_Delete_Expense.Show()
    End Sub

    Private Sub NewUserToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MI_New_User.Click
        Frm_New_User.Receiver = "New"
        Frm_New_User.Show()
    End Sub

    Private Sub B_Daily_Transactions_Click(sender As Object, e As EventArgs) Handles B_Daily_Transactions.Click
        Frm_Operations_Gold_Silver_PO.Show()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Operations_Inventory_Maintenance_Gold.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' "New Order" in Receiver opens the sales order form for a fresh order.
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Show()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        Frm_Operations_WholeSale1.Show()
    End Sub

    Private Sub ListOfSuppliersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfSuppliersToolStripMenuItem.Click
        Frm_Reports_Suppliers.Show()
    End Sub

    Private Sub SupplierStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub ListOfAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfAccountsToolStripMenuItem.Click
        Frm_Reports_Other_Accounts.Show()
    End Sub

    Private Sub AccountsStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Account Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub AdjustmentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentsToolStripMenuItem.Click
        Frm_Reports_Adjustments.Show()
    End Sub

    Private Sub ExpensesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensesToolStripMenuItem.Click
        Frm_Reports_Supplier_Purchases.Show()
    End Sub

    Private Sub ExpenseReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseReportToolStripMenuItem.Click
        Frm_Reports_Expenses.Show()
    End Sub

    Private Sub DiamondsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondsReportToolStripMenuItem.Click
        Frm_Reports_Sales.Show()
    End Sub

    Private Sub PurchaseFromSupplierDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Operations_Purchase_From_Supplier_Detailed.Show()
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub SupplierPurchasesDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Reports_Purchases_Supplier_Details.Show()
    End Sub

    Private Sub Frm_Main_Template_Lite_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Hides the login form and stops its capture before this window takes over.
        Frm_Login.Visible = False
        Frm_Login.Stop_Capture()
        ' Server_NAME and Instance_Name copied here are what the closing handler and Backup later
        ' rely on, so Frm_Main must already hold them when this form loads.
        Tenant = Frm_Main.Tenant
        con = New SqlConnection()
        ' Uses the "Connectionstring" key from the application config; Load_Gold_Rates and every
        ' later query on con depend on this.
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Get("Connectionstring")
        Counter = System.Configuration.ConfigurationSettings.AppSettings.Get("Counter")
        Sender_ID = Frm_Main.Sender_ID
        Soft_Name = Frm_Main.Business_Name
        L_Soft_Name.Text = Frm_Main.Business_Name
        Crystal_Report = Frm_Main.Crystal_Report_Directory
        Server_NAME = Frm_Main.Server
        Instance_Name = Frm_Main.Instance
        ' Frm_Main is shown and then immediately hidden.
        Frm_Main.Show()
        Frm_Main.Visible = False
        ' Both picture boxes pull their images from remote web addresses.
        PB_Kitco.ImageLocation = "http://www.kitconet.com/images/quotes_2a.gif"
        PictureBox1.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_usoz_2.gif"
        Me.Text = Me.Text + " -> Welcome -> " + Frm_Login.T_USER.Text.ToUpper
        ' Builds the title from the "Software" app setting, the assembly version and the
        ' upper-cased login name; this assignment replaces the whole title.
        Me.Text = System.Configuration.ConfigurationManager.AppSettings.Get("Software") & " By DRASATEC Development - " & String.Format("Version {0}", My.Application.Info.Version.ToString) & " - Welcome -> " + Frm_Login.T_USER.Text.ToUpper
        ' Must run after the connection string is set above, since it opens con.
        Load_Gold_Rates()
    End Sub

    ''' <summary>
    ''' Reads the single Exchange_Rates row with the highest id and spreads its 23 columns over the
    ''' rate fields by position.
    ''' </summary>
    Sub Load_Gold_Rates()
        ' The column order in this SELECT is what the numeric indexes below depend on; adding or
        ' moving a column shifts every index after it, e.g. Ounce is column 19 only because 19
        ' columns come before it.
        sql = " Select   TOP (1)  LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real,Gold_Buying_24K_Real,Gold_Buying_22K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Gold_Selling_24K,Gold_Selling_22K,Ounce,Silver_925_Buying,Silver_925_Selling,Silver_Ounce  from Exchange_Rates order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dTable As New DataTable()
        ' Opened outside the Try, so a failed Open is not followed by Close; once open, Finally
        ' closes it even if the query throws, and the exception still reaches the caller.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dTable)
        Finally
            con.Close()
        End Try
        ' DG_TEMP is a hidden grid used only to hold the result. If Exchange_Rates has no rows,
        ' the rates stay unset.
        DG_TEMP.DataSource = dTable
        If dTable.Rows.Count = 0 Then Exit Sub
        ' Item(column, row) reads row 0; indexes 0 to 3 are the LBP and EUR sell and buy rates, in
        ' that order.
        LBP_RATE_SELL = DG_TEMP.Item(0, 0).Value
        LBP_RATE_Buy = DG_TEMP.Item(1, 0).Value
        EURO_RATE_SELL = DG_TEMP.Item(2, 0).Value
        EURO_RATE_BUY = DG_TEMP.Item(3, 0).Value

        Gold_Buying_18K_Real = DG_TEMP.Item(4, 0).Value
        Gold_Buying_21K_Real = DG_TEMP.Item(5, 0).Value
        Gold_Buying_14K_Real = DG_TEMP.Item(6, 0).Value
        Gold_Buying_24K_Real = DG_TEMP.Item(7, 0).Value
        Gold_Buying_22K_Real = DG_TEMP.Item(8, 0).Value

        Gold_Buying_18K = DG_TEMP.Item(9, 0).Value
        Gold_Buying_21K = DG_TEMP.Item(10, 0).Value
        Gold_Buying_14K = DG_TEMP.Item(11, 0).Value
        Gold_Buying_24K = DG_TEMP.Item(12, 0).Value
        Gold_Buying_22K = DG_TEMP.Item(13, 0).Value

        Gold_Selling_18K = DG_TEMP.Item(14, 0).Value
        ' The selling order is 18K, 21K, 14K, 24K, 22K, matching the SELECT, not the order the
        ' fields are declared in.
        Gold_Selling_21K = DG_TEMP.Item(15, 0).Value
        Gold_Selling_14K = DG_TEMP.Item(16, 0).Value
        Gold_Selling_24K = DG_TEMP.Item(17, 0).Value
        Gold_Selling_22K = DG_TEMP.Item(18, 0).Value

        Gold_Ounce = DG_TEMP.Item(19, 0).Value

        Silver_925_Buying = DG_TEMP.Item(20, 0).Value
        Silver_925_Selling = DG_TEMP.Item(21, 0).Value
        Silver_Ounce = DG_TEMP.Item(22, 0).Value
    End Sub
    Private Sub Frm_Main_Al_Obvezo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Compared with Server_NAME below as a plain string comparison, so the backup offer
        ' appears only when the computer name matches it exactly.
        Dim cmputr As String
        cmputr = My.Computer.Name
        ' These checks run in order and the first open order form found cancels the close, so only
        ' one message is shown per attempt.
        If Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Sales Order first", MsgBoxStyle.Information, "")
            e.Cancel = True
            Exit Sub
        End If
        If Application.OpenForms.OfType(Of Frm_Operations_Production_Order).Any Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Production Order first", MsgBoxStyle.Information, "")
            e.Cancel = True
            Exit Sub
        End If
        If Application.OpenForms.OfType(Of Frm_Operations_Gold_Silver_PO).Any Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Purchase Order first", MsgBoxStyle.Information, "")
            e.Cancel = True
            Exit Sub
        End If
        If Application.OpenForms.OfType(Of Frm_Operations_PO_Diamond_Item).Any Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Purchase Order first", MsgBoxStyle.Information, "")
            e.Cancel = True
            Exit Sub
        End If
        If MessageBox.Show("Are you Sure you want to exit?", "Exit Confirmaiton",
       MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' Backup runs inside the closing handler, so the window stays up until the copy and
            ' the service restart finish.
            If cmputr = Server_NAME Then
                If MessageBox.Show("Do you want to perform system backup?", "Exit Confirmaiton",
                                                   MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Backup()
                End If

            End If
            ' Reached only after a Yes answer, whether or not a backup was offered or made.
            Frm_LOGO.Close()
        Else
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Stops the SQL Server instance, copies its data and log files to PC, USB and Google Drive
    ''' folders named by weekday, then restarts the service and reports the result.
    ''' </summary>
    Sub Backup()
        Google_Drive_Directory = Frm_Main.Google_Drive
        MDF = Frm_Main.Config_MDF
        LDF = Frm_Main.Config_LDF
        PC_Drive_Directory = Frm_Main.PC_Drive
        USB_Drive_Directory = Frm_Main.USB_Drive
        ' Source is joined directly to MDF and LDF, and the directory paths directly to the
        ' weekday folder, so each must already end with a path separator.
        Source = Frm_Main.Config_Source
        ' The base PC folder is created before the service is stopped; the weekday folders are
        ' created later, inside the Try.
        If Not IO.Directory.Exists(PC_Drive_Directory) Then IO.Directory.CreateDirectory(PC_Drive_Directory)
        ' Named instances of SQL Server run as the service "MSSQL$" followed by the instance name,
        ' controlled here on the machine named Server_NAME.
        service = New ServiceController("MSSQL$" + Instance_Name, Server_NAME) '<- Service Name
        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
            service.Stop()
        End If
        service.Refresh()

        ' Polls with no delay or timeout until the service reports Stopped, sending Stop again if
        ' it comes back to Running.
        While Not service.Status = ServiceProcess.ServiceControllerStatus.Stopped
            service.Refresh()
            If service.Status = ServiceProcess.ServiceControllerStatus.Running Then
                service.Stop()
            End If
        End While
        Try
            Dim Day As String
            ' Assigning the DayOfWeek enum to a String gives its number, so Wednesday becomes "3"
            ' and a base folder "...\Backup\" becomes "...\Backup\3\"; each weekday folder is
            ' overwritten a week later.
            Day = Today.DayOfWeek
            PC_Drive_Directory = PC_Drive_Directory & Day & "\"
            USB_Drive_Directory = USB_Drive_Directory & Day & "\"
            Google_Drive_Directory = Google_Drive_Directory & Day & "\"
            If Not IO.Directory.Exists(PC_Drive_Directory) Then IO.Directory.CreateDirectory(PC_Drive_Directory)
            If Not IO.Directory.Exists(USB_Drive_Directory) Then IO.Directory.CreateDirectory(USB_Drive_Directory)
            If Not IO.Directory.Exists(Google_Drive_Directory) Then IO.Directory.CreateDirectory(Google_Drive_Directory)
            ' Waits five seconds after the service reports Stopped before copying.
            Thread.Sleep(5000)
            ' Copies go to PC, then Google Drive, then USB; if any copy fails, control jumps to
            ' Catch, and the copies already written stay in place.
            IO.File.Copy(Source + LDF, PC_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, PC_Drive_Directory + MDF, True)
            IO.File.Copy(Source + LDF, Google_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, Google_Drive_Directory + MDF, True)

            IO.File.Copy(Source + LDF, USB_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, USB_Drive_Directory + MDF, True)

            ' The service is started only if it reports Stopped. The loop below then waits until it
            ' reports Running before the success message is shown, or Stopped if it failed to start.
            service.Refresh()
            If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                service.Start()
            End If
            service.Refresh()

            ' Waits with no timeout; a service that falls back to Stopped during startup ends the
            ' loop with the failure message.
            While Not service.Status = ServiceProcess.ServiceControllerStatus.Running
                If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    Cls_Other_Functions.LocalizedMsgBox("Database Backup Failed", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                service.Refresh()
            End While
            Cls_Other_Functions.LocalizedMsgBox("Database Backup succeeded", MsgBoxStyle.Information, "")
        Catch ex As Exception
            ' The restart attempt is wrapped on its own so an error while restarting cannot hide
            ' the failure message below.
            Try
                service.Refresh()
                If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    service.Start()
                End If
            Catch
            End Try
            Cls_Other_Functions.LocalizedMsgBox("Database Backup Failed", MsgBoxStyle.Information, "")
        End Try
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Change_Password.Click
        Frm_Password_Change.Show()
    End Sub

    Private Sub LogOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogOutToolStripMenuItem.Click
        ' Closes the same form that the exit path closes after a confirmed exit, without going
        ' through this form's order checks.
        Frm_LOGO.Close()
    End Sub

    Private Sub UserMaintenanceToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MI_User_Maintenance.Click
        Frm_User_Maintenance.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        About.Show()
    End Sub

    Private Sub ExchangeRatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExchangeRatesToolStripMenuItem.Click
        ' The rate fields on this form are read only by Load_Gold_Rates, which runs at load, so
        ' rates changed through this form show up here only after Load_Gold_Rates runs again.
        Frm_Setup_Exchange_Rates.Show()
    End Sub

    Private Sub FundsManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FundsManagementToolStripMenuItem.Click
        Frm_Setup_Funds.Show()
    End Sub
    Private Sub InventoryCategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryCategoryToolStripMenuItem.Click
        Frm_Setup_Category.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens the order lookup directly, with no Receiver set first.
        Frm_LookUp_Orders.Show()
    End Sub

    Private Sub ListOfClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfClientsToolStripMenuItem.Click
        Frm_Reports_Clients.Show()
    End Sub

    Private Sub ClientStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientStatementToolStripMenuItem.Click
        ' Same lookup and Receiver as the client statement item in the operations menu.
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub ClientDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientDetailsToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Details"
        Frm_LookUp.Show()
    End Sub

    Private Sub InventoryReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryReportToolStripMenuItem.Click
        Frm_Reports_Inventory_New.Show()
    End Sub

    Private Sub FundsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FundsReportToolStripMenuItem.Click
        Frm_Reports_Fund_Statement.Show()
    End Sub
End Class
