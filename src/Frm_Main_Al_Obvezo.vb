' Serves as the main menu form: most menu items and buttons set a mode string such as Receiver or
' Type on another form's default instance and then show it. On load it copies session values such
' as Tenant, Counter, Server_NAME and Instance_Name from Frm_Main and builds the SqlConnection
' from app settings. It then calls Load_Gold_Rates, which fills the public currency and metal rate
' fields from the newest Exchange_Rates row. On closing it refuses to exit while any of four order
' form types is open, then asks for confirmation. On the machine whose name equals Server_NAME it
' also offers Backup, which stops the SQL Server instance, copies its data and log files into
' weekday folders under three directories, and starts the instance again.
Imports System
Imports System.Configuration
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Threading

''' <summary>
''' Handlers assign the mode properties before calling Show, so each value is already in place on
''' the target form when it is displayed.
''' </summary>
Public Class Frm_Main_Al_Obvezo
    Public Printer_Orders_1 As String
    Public Printer_Orders_2 As String
    Public Printer_Cashier As String
    ''' <summary>
    ''' Counter and Sender_ID are copied from Frm_Main in the Load handler.
    ''' </summary>
    Public Counter As String
    Public Sender_ID As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Employee As String
    Public Shift_Id As String
    Public State_Tax As String
    Public Additional_Tax As String
    Public Excise_Tax As String
    Dim buffer As String ' holds the Com_Port input
    Dim Com_Port As String ' holds the Com_Port input
    Dim Temp_ID As String
    Dim Identifier As String
    Public comPort1 As SerialPort 'this defines the comport 
    Public ComPort As IO.Ports.SerialPort 'this should define the open serial port
    Private blOpen_C, blOpen_C1 As Boolean 'just a boolean variable
    Private blRtsEnabled_C, blRtsEnabled_C1 As Boolean 'just a boolean variable which Rts/Cts Handshake enabled
    ''' <summary>
    ''' Copied from Frm_Main.Crystal_Report_Directory on load.
    ''' </summary>
    Public Crystal_Report As String

    ''' <summary>
    ''' Set from Frm_Main.Business_Name on load; the same value is shown in L_Soft_Name.
    ''' </summary>
    Public Soft_Name As String

    ''' <summary>
    ''' Filled by Load_Gold_Rates from the Ounce column (position 19); it keeps its earlier value,
    ''' Nothing on first load, when Exchange_Rates has no rows.
    ''' </summary>
    Public Gold_Ounce As String
    Public Promotion As String
    Public Orders_Open As String
    Public Orders_Unpaid As String


    ''' <summary>
    ''' The Backup path fields are re-read from Frm_Main on every Backup call, because Backup then
    ''' appends a weekday folder to the directory fields; without the re-read the suffixes would
    ''' pile up across calls.
    ''' </summary>
    Dim Google_Drive_Directory As String
    Dim MDF As String
    Dim LDF As String
    Dim PC_Drive_Directory As String
    Dim USB_Drive_Directory As String
    Dim Source As String
    ''' <summary>
    ''' Created anew in each Backup call for the service named "MSSQL$" + Instance_Name on the
    ''' machine Server_NAME.
    ''' </summary>
    Dim service As ServiceController

    '____________________________________ New Data ________________________________
    Dim Stock_Type As String 'AKA 18 k, 21 k,    
    Dim Price As String
    Dim Gold_Labor_Selling_Price_Gram As String
    Dim Selling_Price_Gram As String
    Dim Gold_Weight As String
    Dim Margin_Profit As String

    ''' <summary>
    ''' Set to 1 by the Switch User item just before this form is closed; nothing in this class sets
    ''' it back to 0.
    ''' </summary>
    Public Switch_User_Flag As Integer = 0
    ''' <summary>
    ''' The sql, cmd and adp fields are reused by Load_Gold_Rates; con is created once in the Load
    ''' handler, so Load_Gold_Rates only works after that assignment.
    ''' </summary>
    Dim sql As String
    Dim Client_ID As String
    Dim Client_Name As String
    Dim Mobile As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Tenant, Server_NAME and Instance_Name come from Frm_Main on load; Server_NAME is both
    ''' compared with the computer name at exit and used as the service host in Backup.
    ''' </summary>
    Public Tenant As String
    Public Server_NAME As String
    Public Instance_Name As String
    Public DAY_FLAG As Integer
    Public FLAG As Integer
    Public GIVE_ACCESS As String
    ''' <summary>
    ''' Filled from positions 0 and 1 of the rate query.
    ''' </summary>
    Public LBP_RATE_SELL As String
    Public LBP_RATE_Buy As String

    ''' <summary>
    ''' Filled from positions 2 and 3 of the rate query.
    ''' </summary>
    Public EURO_RATE_SELL As String
    Public EURO_RATE_BUY As String

    '______________ silver _____________
    Public Silver_Ounce As String
    ''' <summary>
    ''' The silver fields take positions 20 to 22 of the rate query: 925 buying, 925 selling, then
    ''' Silver_Ounce.
    ''' </summary>
    Public Silver_925_Buying As String
    Public Silver_925_Selling As String
    '__________________________________________

    Public Gold_Buying_18K_Real As String
    ''' <summary>
    ''' Each rate group follows the karat order 18K, 21K, 14K, 24K, 22K: Real buying at positions 4
    ''' to 8, buying at 9 to 13 and selling at 14 to 18.
    ''' </summary>
    Public Gold_Buying_21K_Real As String
    Public Gold_Buying_14K_Real As String
    Public Gold_Buying_24K_Real As String
    Public Gold_Buying_22K_Real As String
    Public Gold_Buying_18K As String
    Public Gold_Buying_21K As String
    Public Gold_Buying_14K As String
    Public Gold_Buying_24K As String
    Public Gold_Buying_22K As String
    Public Gold_Selling_18K As String
    Public Gold_Selling_21K As String
    Public Gold_Selling_22K As String
    Public Gold_Selling_14K As String
    Public Gold_Selling_24K As String

    Private Sub ExpenseTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseTypeToolStripMenuItem.Click
        Frm_Setup_Expenses.Show()
    End Sub

    ''' <summary>
    ''' Every relevant property is set explicitly, so whatever the default instance kept from an
    ''' earlier opening is overwritten for new-record mode: ID hidden, only Save enabled, Receiver
    ''' emptied.
    ''' </summary>
    Private Sub NewClientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewClientToolStripMenuItem.Click
        Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
        Frm_Accounts_Client_New.L_Client_ID.Visible = False
        Frm_Accounts_Client_New.B_Update1.Enabled = False
        Frm_Accounts_Client_New.B_Delete1.Enabled = False
        Frm_Accounts_Client_New.B_Save1.Enabled = True
        Frm_Accounts_Client_New.Receiver = ""
        Frm_Accounts_Client_New.Show()
    End Sub

    Private Sub UpdateClientInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateClientInformationToolStripMenuItem.Click

        ' Frm_LookUp is shared by many menu items; the Receiver string alone selects its purpose,
        ' so each value must match exactly the text the lookup form tests for.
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
        ' Reprint lookups take "PRINT" in a lowercase receiver field, unlike the Receiver property
        ' used on Frm_LookUp.
        Frm_LookUp_Client_PV.receiver = "PRINT"
        Frm_LookUp_Client_PV.Show()
    End Sub

    Private Sub RePrintReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintReceiptVoucherToolStripMenuItem.Click
        Frm_Lookup_RV.receiver = "PRINT"
        Frm_Lookup_RV.Show()
    End Sub

    ''' <summary>
    ''' Same new-record setup as for clients, but with the Update, Delete and Save buttons of the
    ''' other-accounts form; its ID label is named L_Supplier_ID.
    ''' </summary>
    Private Sub NewAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewAccountToolStripMenuItem.Click
        Frm_Accounts_Other_New.Text = "Accounts -> Other Accounts -> New"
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

    ''' <summary>
    ''' Closing raises FormClosing, so switching user goes through the same open-order checks and
    ''' exit confirmation, and after a Yes Frm_LOGO.Close also runs; cancelling leaves the login
    ''' fields already cleared and the flag already set to 1.
    ''' </summary>
    Private Sub SwitchUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwitchUserToolStripMenuItem.Click
        Switch_User_Flag = 1
        Frm_Login.T_USER.Text = ""
        Frm_Login.t_password.Text = ""
        Frm_Login.T_Code.Text = ""
        Me.Close()
    End Sub

    Private Sub AdjustmentNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentNewToolStripMenuItem.Click

        Frm_Operations_Adjustments_New.Show()
    End Sub

    Private Sub NewExpensesEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewExpensesEntryToolStripMenuItem.Click
        ' Both Type and Receiver are set, so the expenses form gets a category and a new-entry
        ' mode.
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub ExpensePaymentNewPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentNewPVToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Account Payment"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Frm_Lookup_PV serves both expense and supplier reprints; only Type tells them apart.
    ''' </summary>
    Private Sub RePrintPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPVToolStripMenuItem.Click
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

    ''' <summary>
    ''' Frm_Operations_Delete_Expense is also reused for supplier purchases by switching Type to
    ''' "Supplier".
    ''' </summary>
    Private Sub DeleteExpenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteExpenseToolStripMenuItem.Click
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

        Frm_Operations_Diamonds_Sales_Simple_Form.Receiver = "New"
        Frm_Operations_Diamonds_Sales_Simple_Form.Show()
    End Sub

    ''' <summary>
    ''' Opens the same report form as the Diamonds Report item, but preselects Available and leaves
    ''' the status choice visible; the other entry selects Sold and hides it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Reports_Diamond_Sales_Template.RB_Available.Checked = True
        Frm_Reports_Diamond_Sales_Template.GB_Status.Visible = True
        Frm_Reports_Diamond_Sales_Template.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Frm_Operations_Daily_Transaction.Show()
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
        Frm_Reports_Diamond_Sales_Template.RB_Sold.Checked = True
        Frm_Reports_Diamond_Sales_Template.GB_Status.Visible = False
        Frm_Reports_Diamond_Sales_Template.Show()

    End Sub

    Private Sub PurchaseFromSupplierDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseFromSupplierDetailsToolStripMenuItem.Click
        Frm_Operations_Purchase_From_Supplier_Detailed.Show()
    End Sub

    ''' <summary>
    ''' This handler, not Button3_Click, is wired to Button3.Click.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_Operations_Expenses_Transactions.Show()
    End Sub

    Private Sub SupplierPurchasesDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierPurchasesDetailsToolStripMenuItem.Click
        Frm_Reports_Purchases_Supplier_Details.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_Operations_Print_Note.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Frm_Operations_Production_Module2.Show()
    End Sub

    ''' <summary>
    ''' The same report form is also opened from the Production Report menu item.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Frm_Reports_Production_Module2.Show()
    End Sub

    Private Sub B_WholeSale_Click(sender As Object, e As EventArgs) Handles B_WholeSale.Click
        Frm_Operations_WholeSale1.Show()
    End Sub

    Private Sub WholeSaleTransactionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_WholeSale_Transactions.Click
        Frm_Reports_Wholesale_Transactions.Show()
    End Sub

    Private Sub ProductionDescriptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionDescriptionToolStripMenuItem.Click
        Frm_Setup_Production_Description.Show()
    End Sub

    Private Sub ProductionReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionReportToolStripMenuItem.Click
        Frm_Reports_Production_Module2.Show()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Change_Password.Click
        Frm_Password_Change.Show()
    End Sub

    ''' <summary>
    ''' Closes Frm_LOGO rather than this form.
    ''' </summary>
    Private Sub LogOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogOutToolStripMenuItem.Click
        Frm_LOGO.Close()

    End Sub

    Private Sub UserMaintenanceToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MI_User_Maintenance.Click
        Frm_User_Maintenance.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs)
        About.Show()
    End Sub

    Private Sub Frm_Main_Al_Obvezo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Login is hidden and Stop_Capture is called before any session values are read from
        ' Frm_Main.
        Frm_Login.Visible = False
        Frm_Login.Stop_Capture()
        Tenant = Frm_Main.Tenant
        con = New SqlConnection
        ' con is built once here and reused by every Load_Gold_Rates call.
        con.ConnectionString = ConfigurationSettings.AppSettings.Get("Connectionstring")
        Counter = Frm_Main.Counter
        Sender_ID = Frm_Main.Sender_ID

        Soft_Name = Frm_Main.Business_Name
        L_Soft_Name.Text = Frm_Main.Business_Name
        Crystal_Report = Frm_Main.Crystal_Report_Directory
        Server_NAME = Frm_Main.Server
        Instance_Name = Frm_Main.Instance
        ' Calling Show and then at once setting Visible to False leaves Frm_Main loaded but out of
        ' sight.
        Frm_Main.Show()
        Frm_Main.Visible = False
        ' The setting must be exactly "True"; a missing key returns Nothing, which fails the test
        ' and hides both wholesale controls.
        If ConfigurationManager.AppSettings.Get("WholeSale Transactions") = "True" Then
            B_WholeSale.Visible = True
            MI_WholeSale_Transactions.Visible = True
        Else
            B_WholeSale.Visible = False
            MI_WholeSale_Transactions.Visible = False
        End If

        PB_Kitco.ImageLocation = "http://www.kitconet.com/images/quotes_2a.gif"
        PictureBox1.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_usoz_2.gif"
        Text = Text + " -> Welcome -> " + Frm_Login.T_USER.Text.ToUpper
        ' This assignment replaces the title built on the previous line; the final caption joins
        ' the Software setting, the application version and the upper-cased login name.
        Text = ConfigurationManager.AppSettings.Get("Software") + " By LorveRel - " + String.Format("Version {0}", My.Application.Info.Version.ToString) + " - Welcome -> " + Frm_Login.T_USER.Text.ToUpper
        ' Must run after con is assigned above, since Load_Gold_Rates opens that connection.
        Load_Gold_Rates()

    End Sub
    ''' <summary>
    ''' Reads the Exchange_Rates row with the highest id, binds it to the hidden grid DG_TEMP, and
    ''' copies each cell into a String field by column position; the positions follow the SELECT
    ''' list order, so reordering or inserting a column in the query shifts what every later field
    ''' receives.
    ''' </summary>
    Sub Load_Gold_Rates()

        sql = " Select   TOP (1)  LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real,Gold_Buying_24K_Real,Gold_Buying_22K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K,Gold_Buying_24K,Gold_Buying_22K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Gold_Selling_24K,Gold_Selling_22K,Ounce,Silver_925_Buying,Silver_925_Selling,Silver_Ounce  from Exchange_Rates order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' con is already open, so Fill leaves it open, and the explicit Close below releases it.
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt
        ' With no rows the method returns early and every rate field keeps its previous value.
        If dt.Rows.Count = 0 Then Exit Sub
        ' Item takes column then row, so Item(0, 0) is LBP_Rate_Sell of the single row and
        ' Item(19, 0) further down is Ounce.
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
        Gold_Selling_21K = DG_TEMP.Item(15, 0).Value
        Gold_Selling_14K = DG_TEMP.Item(16, 0).Value
        Gold_Selling_24K = DG_TEMP.Item(17, 0).Value
        Gold_Selling_22K = DG_TEMP.Item(18, 0).Value
        Gold_Ounce = DG_TEMP.Item(19, 0).Value
        '4_ Silver section __________________________

        Silver_925_Buying = DG_TEMP.Item(20, 0).Value
        ' Silver values are read last because they come last in the SELECT list.
        Silver_925_Selling = DG_TEMP.Item(21, 0).Value
        Silver_Ounce = DG_TEMP.Item(22, 0).Value

        '_________________________________________


    End Sub

    Private Sub Frm_Main_Al_Obvezo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Compared with Server_NAME below to decide whether backup is offered.
        Dim PCName As String = My.Computer.Name

        ' The checks run in this order and stop at the first open form found; both purchase order
        ' form types give the same message, and each one cancels the close.
        If (Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any) Then
            Call LocalizedMsgBox("Please Close the Sales Order first", vbInformation, "")
            e.Cancel = True
        ElseIf (Application.OpenForms().OfType(Of Frm_Operations_Production_Order)).Any Then
            Call LocalizedMsgBox("Please Close the Production Order first", vbInformation, "")
            e.Cancel = True
        ElseIf (Application.OpenForms().OfType(Of Frm_Operations_Gold_Silver_PO)).Any Then
            Call LocalizedMsgBox("Please Close the Purchase Order first", vbInformation, "")
            e.Cancel = True
        ElseIf (Application.OpenForms().OfType(Of Frm_Operations_PO_Diamond_Item)).Any Then
            Call LocalizedMsgBox("Please Close the Purchase Order first", vbInformation, "")
            e.Cancel = True
        Else
            ' Answering No cancels the close; Yes continues to the optional backup and then closes
            ' Frm_LOGO.
            If MessageBox.Show("Are you Sure you want to exit?", "Exit Confirmaiton",
MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Backup is offered only when this computer's name equals Server_NAME, the machine
                ' whose SQL service Backup stops.
                If (PCName = Server_NAME) Then
                    If MessageBox.Show("Do you want to perform system backup?", "Exit Confirmaiton",
MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        Backup()
                    End If
                End If

                ' Backup runs synchronously, so Frm_LOGO is closed only after the copies and the
                ' restart attempt finish.
                Frm_LOGO.Close()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    Sub Backup()

        ' Re-read on every call, since the directory fields get a weekday folder appended further
        ' down.
        Google_Drive_Directory = Frm_Main.Google_Drive
        MDF = Frm_Main.Config_MDF
        LDF = Frm_Main.Config_LDF
        PC_Drive_Directory = Frm_Main.PC_Drive
        USB_Drive_Directory = Frm_Main.USB_Drive
        Source = Frm_Main.Config_Source
        ' The base PC folder is created before the service is stopped; the weekday subfolders are
        ' created later inside the Try.
        If Not Directory.Exists(PC_Drive_Directory) Then
            Directory.CreateDirectory(PC_Drive_Directory)
        End If


        ' creates the ServiceController to manage the status of the indicated service.
        service = New ServiceController("MSSQL$" + Instance_Name, Server_NAME)

        ' The instance is stopped so that its data and log files can be copied as plain files.
        If service.Status = ServiceControllerStatus.Running Then
            service.Stop()
        End If


        service.Refresh()
        ' Polls without any delay until the status reads Stopped, issuing Stop again if the
        ' service is seen Running.
        While True
            If service.Status = ServiceControllerStatus.Stopped Then
                Exit While
            Else
                service.Refresh()
                If service.Status = ServiceControllerStatus.Running Then
                    service.Stop()
                End If
            End If
        End While

        Try
            ' DayOfWeek as an integer runs from 0 for Sunday to 6, so a Wednesday backup writes
            ' into "<base>3\"; seven folders rotate, and File.Copy with overwrite True replaces
            ' last week's files in the matching folder.
            Dim Postfix As String = CInt(Today.DayOfWeek)
            ' Plain concatenation assumes each base path already ends with a separator; Source &
            ' LDF and Source & MDF rely on the same for Source.
            PC_Drive_Directory = PC_Drive_Directory & Postfix & "\"
            USB_Drive_Directory = USB_Drive_Directory & Postfix & "\"
            Google_Drive_Directory = Google_Drive_Directory & Postfix & "\"

            If Not Directory.Exists(PC_Drive_Directory) Then
                Directory.CreateDirectory(PC_Drive_Directory)
            End If

            If Not Directory.Exists(USB_Drive_Directory) Then
                Directory.CreateDirectory(USB_Drive_Directory)
            End If
            If Not Directory.Exists(Google_Drive_Directory) Then
                Directory.CreateDirectory(Google_Drive_Directory)
            End If

            ' Waits five seconds after the service reports Stopped before reading the files.
            Thread.Sleep(5000)
            ' Each destination gets the log file and then the data file; a failure partway keeps
            ' the copies already made and skips the rest.
            File.Copy(Source & LDF, PC_Drive_Directory & LDF, True)
            File.Copy(Source & MDF, PC_Drive_Directory & MDF, True)

            File.Copy(Source & LDF, Google_Drive_Directory & LDF, True)
            File.Copy(Source & MDF, Google_Drive_Directory & MDF, True)
            File.Copy(Source & LDF, USB_Drive_Directory & LDF, True)
            File.Copy(Source & MDF, USB_Drive_Directory & MDF, True)
            service.Refresh()
            ' If any copy throws, control jumps to the Catch, which starts the instance again.
            If service.Status = ServiceControllerStatus.Stopped Then
                service.Start()
            End If

            service.Refresh()

            ' Waits until the instance reports Running; if it reports Stopped instead, the failure
            ' message is shown and the method returns without the success message.
            While True
                If service.Status = ServiceControllerStatus.Running Then
                    Exit While
                ElseIf service.Status = ServiceControllerStatus.Stopped Then
                    Call LocalizedMsgBox("Database Backup Failed", vbInformation, "")
                    Exit Sub
                Else
                    service.Refresh()
                End If
            End While

            Call LocalizedMsgBox("Database Backup succeeded", vbInformation, "")
        Catch ex As Exception
            ' The inner Try ignores any error from the restart attempt, so the failure message
            ' below is still shown.
            Try
                service.Refresh()
                If service.Status = ServiceControllerStatus.Stopped Then
                    service.Start()
                End If
            Catch
            End Try
            Call LocalizedMsgBox("Database Backup Failed", vbInformation, "")
        End Try

    End Sub

End Class
