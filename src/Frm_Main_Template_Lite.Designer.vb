<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Main_Template_Lite
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main_Template_Lite))
        Me.NewPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Expenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewExpensesEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensePaymentNewPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.RePrintPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Adjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePurchaseFromSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClientsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfSuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdjustmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiamondsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FundsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Daily_Transactions = New System.Windows.Forms.Button()
        Me.PB_Kitco = New System.Windows.Forms.PictureBox()
        Me.RePrintPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateClientInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateSupplierInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateAccountInfromationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExchangeRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FundsManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventoryCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Change_Password = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_User = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_File_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_User_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MI_Operations = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_CLients_Client_Statement = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.L_SyriLix = New System.Windows.Forms.PictureBox()
        Me.L_Soft_Name = New System.Windows.Forms.Label()
        Me.PICTURE = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTURE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NewPaymentVoucherToolStripMenuItem
        '
        Me.NewPaymentVoucherToolStripMenuItem.Name = "NewPaymentVoucherToolStripMenuItem"
        Me.NewPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(443, 38)
        Me.NewPaymentVoucherToolStripMenuItem.Text = "New Payment Voucher"
        '
        'MI_Expenses
        '
        Me.MI_Expenses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewExpensesEntryToolStripMenuItem, Me.ExpensePaymentNewPVToolStripMenuItem, Me.ToolStripSeparator21, Me.RePrintPVToolStripMenuItem})
        Me.MI_Expenses.Name = "MI_Expenses"
        Me.MI_Expenses.Size = New System.Drawing.Size(282, 38)
        Me.MI_Expenses.Text = "Expenses"
        '
        'NewExpensesEntryToolStripMenuItem
        '
        Me.NewExpensesEntryToolStripMenuItem.Name = "NewExpensesEntryToolStripMenuItem"
        Me.NewExpensesEntryToolStripMenuItem.Size = New System.Drawing.Size(481, 38)
        Me.NewExpensesEntryToolStripMenuItem.Text = "New Expenses Entry"
        '
        'ExpensePaymentNewPVToolStripMenuItem
        '
        Me.ExpensePaymentNewPVToolStripMenuItem.Name = "ExpensePaymentNewPVToolStripMenuItem"
        Me.ExpensePaymentNewPVToolStripMenuItem.Size = New System.Drawing.Size(481, 38)
        Me.ExpensePaymentNewPVToolStripMenuItem.Text = "Expense Payment Voucher"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(478, 6)
        '
        'RePrintPVToolStripMenuItem
        '
        Me.RePrintPVToolStripMenuItem.Name = "RePrintPVToolStripMenuItem"
        Me.RePrintPVToolStripMenuItem.Size = New System.Drawing.Size(481, 38)
        Me.RePrintPVToolStripMenuItem.Text = "Re-Print PV"
        '
        'MI_Adjustment
        '
        Me.MI_Adjustment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdjustmentNewToolStripMenuItem, Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem, Me.DeleteExpenseToolStripMenuItem, Me.DeletePurchaseFromSupplierToolStripMenuItem})
        Me.MI_Adjustment.Name = "MI_Adjustment"
        Me.MI_Adjustment.Size = New System.Drawing.Size(282, 38)
        Me.MI_Adjustment.Text = "Adjustments"
        '
        'AdjustmentNewToolStripMenuItem
        '
        Me.AdjustmentNewToolStripMenuItem.Name = "AdjustmentNewToolStripMenuItem"
        Me.AdjustmentNewToolStripMenuItem.Size = New System.Drawing.Size(544, 38)
        Me.AdjustmentNewToolStripMenuItem.Text = "New Account Adjustment"
        '
        'AdjustmentRCPVGoldPurchaseToolStripMenuItem
        '
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Name = "AdjustmentRCPVGoldPurchaseToolStripMenuItem"
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Size = New System.Drawing.Size(544, 38)
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Text = "Adjustment RV / PV "
        '
        'DeleteExpenseToolStripMenuItem
        '
        Me.DeleteExpenseToolStripMenuItem.Name = "DeleteExpenseToolStripMenuItem"
        Me.DeleteExpenseToolStripMenuItem.Size = New System.Drawing.Size(544, 38)
        Me.DeleteExpenseToolStripMenuItem.Text = "Delete Expense"
        '
        'DeletePurchaseFromSupplierToolStripMenuItem
        '
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Name = "DeletePurchaseFromSupplierToolStripMenuItem"
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Size = New System.Drawing.Size(544, 38)
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Text = "Delete Purchase From Supplier"
        '
        'MI_Reports
        '
        Me.MI_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ClientsToolStripMenuItem2, Me.SuppliersToolStripMenuItem1, Me.ExpenseAccountsToolStripMenuItem, Me.ToolStripSeparator28, Me.AdjustmentsToolStripMenuItem, Me.ToolStripSeparator15, Me.ExpensesToolStripMenuItem, Me.ExpenseReportToolStripMenuItem, Me.ToolStripSeparator18, Me.DiamondsReportToolStripMenuItem, Me.InventoryReportToolStripMenuItem, Me.ToolStripSeparator5, Me.FundsReportToolStripMenuItem})
        Me.MI_Reports.Image = CType(resources.GetObject("MI_Reports.Image"), System.Drawing.Image)
        Me.MI_Reports.Name = "MI_Reports"
        Me.MI_Reports.Size = New System.Drawing.Size(162, 38)
        Me.MI_Reports.Text = "Reports"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(386, 6)
        '
        'ClientsToolStripMenuItem2
        '
        Me.ClientsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfClientsToolStripMenuItem, Me.ClientStatementToolStripMenuItem, Me.ClientDetailsToolStripMenuItem})
        Me.ClientsToolStripMenuItem2.Name = "ClientsToolStripMenuItem2"
        Me.ClientsToolStripMenuItem2.Size = New System.Drawing.Size(389, 38)
        Me.ClientsToolStripMenuItem2.Text = "Clients"
        '
        'ListOfClientsToolStripMenuItem
        '
        Me.ListOfClientsToolStripMenuItem.Name = "ListOfClientsToolStripMenuItem"
        Me.ListOfClientsToolStripMenuItem.Size = New System.Drawing.Size(344, 38)
        Me.ListOfClientsToolStripMenuItem.Text = "List Of Clients"
        '
        'ClientStatementToolStripMenuItem
        '
        Me.ClientStatementToolStripMenuItem.Name = "ClientStatementToolStripMenuItem"
        Me.ClientStatementToolStripMenuItem.Size = New System.Drawing.Size(344, 38)
        Me.ClientStatementToolStripMenuItem.Text = "Client Statement"
        '
        'ClientDetailsToolStripMenuItem
        '
        Me.ClientDetailsToolStripMenuItem.Name = "ClientDetailsToolStripMenuItem"
        Me.ClientDetailsToolStripMenuItem.Size = New System.Drawing.Size(344, 38)
        Me.ClientDetailsToolStripMenuItem.Text = "Client Details"
        '
        'SuppliersToolStripMenuItem1
        '
        Me.SuppliersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfSuppliersToolStripMenuItem, Me.SupplierStatementToolStripMenuItem})
        Me.SuppliersToolStripMenuItem1.Name = "SuppliersToolStripMenuItem1"
        Me.SuppliersToolStripMenuItem1.Size = New System.Drawing.Size(389, 38)
        Me.SuppliersToolStripMenuItem1.Text = "Suppliers"
        '
        'ListOfSuppliersToolStripMenuItem
        '
        Me.ListOfSuppliersToolStripMenuItem.Name = "ListOfSuppliersToolStripMenuItem"
        Me.ListOfSuppliersToolStripMenuItem.Size = New System.Drawing.Size(379, 38)
        Me.ListOfSuppliersToolStripMenuItem.Text = "List Of Suppliers"
        '
        'SupplierStatementToolStripMenuItem
        '
        Me.SupplierStatementToolStripMenuItem.Name = "SupplierStatementToolStripMenuItem"
        Me.SupplierStatementToolStripMenuItem.Size = New System.Drawing.Size(379, 38)
        Me.SupplierStatementToolStripMenuItem.Text = "Supplier Statement"
        '
        'ExpenseAccountsToolStripMenuItem
        '
        Me.ExpenseAccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfAccountsToolStripMenuItem, Me.AccountsStatementToolStripMenuItem})
        Me.ExpenseAccountsToolStripMenuItem.Name = "ExpenseAccountsToolStripMenuItem"
        Me.ExpenseAccountsToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.ExpenseAccountsToolStripMenuItem.Text = "Expense Accounts"
        '
        'ListOfAccountsToolStripMenuItem
        '
        Me.ListOfAccountsToolStripMenuItem.Name = "ListOfAccountsToolStripMenuItem"
        Me.ListOfAccountsToolStripMenuItem.Size = New System.Drawing.Size(393, 38)
        Me.ListOfAccountsToolStripMenuItem.Text = "List of Accounts"
        '
        'AccountsStatementToolStripMenuItem
        '
        Me.AccountsStatementToolStripMenuItem.Name = "AccountsStatementToolStripMenuItem"
        Me.AccountsStatementToolStripMenuItem.Size = New System.Drawing.Size(393, 38)
        Me.AccountsStatementToolStripMenuItem.Text = "Accounts Statement"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(386, 6)
        '
        'AdjustmentsToolStripMenuItem
        '
        Me.AdjustmentsToolStripMenuItem.Name = "AdjustmentsToolStripMenuItem"
        Me.AdjustmentsToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.AdjustmentsToolStripMenuItem.Text = "Adjustments Report"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(386, 6)
        '
        'ExpensesToolStripMenuItem
        '
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.ExpensesToolStripMenuItem.Text = "Supplier Purchases"
        '
        'ExpenseReportToolStripMenuItem
        '
        Me.ExpenseReportToolStripMenuItem.Name = "ExpenseReportToolStripMenuItem"
        Me.ExpenseReportToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.ExpenseReportToolStripMenuItem.Text = "Expense Report"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(386, 6)
        '
        'DiamondsReportToolStripMenuItem
        '
        Me.DiamondsReportToolStripMenuItem.Name = "DiamondsReportToolStripMenuItem"
        Me.DiamondsReportToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.DiamondsReportToolStripMenuItem.Text = "Sales Report"
        '
        'InventoryReportToolStripMenuItem
        '
        Me.InventoryReportToolStripMenuItem.Name = "InventoryReportToolStripMenuItem"
        Me.InventoryReportToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.InventoryReportToolStripMenuItem.Text = "Inventory Report"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(386, 6)
        '
        'FundsReportToolStripMenuItem
        '
        Me.FundsReportToolStripMenuItem.Name = "FundsReportToolStripMenuItem"
        Me.FundsReportToolStripMenuItem.Size = New System.Drawing.Size(389, 38)
        Me.FundsReportToolStripMenuItem.Text = "Funds Report"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(28, 544)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(471, 54)
        Me.Button3.TabIndex = 18696
        Me.Button3.Text = "New Expense"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(28, 373)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(471, 54)
        Me.Button2.TabIndex = 18695
        Me.Button2.Text = "New Sales Order"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(28, 209)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(471, 54)
        Me.Button1.TabIndex = 18694
        Me.Button1.Text = "Inventory Maintenance"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'B_Daily_Transactions
        '
        Me.B_Daily_Transactions.BackColor = System.Drawing.Color.Gray
        Me.B_Daily_Transactions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Daily_Transactions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Daily_Transactions.FlatAppearance.BorderSize = 0
        Me.B_Daily_Transactions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Daily_Transactions.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Daily_Transactions.ForeColor = System.Drawing.Color.White
        Me.B_Daily_Transactions.Location = New System.Drawing.Point(28, 139)
        Me.B_Daily_Transactions.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Daily_Transactions.Name = "B_Daily_Transactions"
        Me.B_Daily_Transactions.Size = New System.Drawing.Size(471, 54)
        Me.B_Daily_Transactions.TabIndex = 18693
        Me.B_Daily_Transactions.Text = "New Inventory"
        Me.B_Daily_Transactions.UseVisualStyleBackColor = False
        '
        'PB_Kitco
        '
        Me.PB_Kitco.Location = New System.Drawing.Point(472, 60)
        Me.PB_Kitco.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Kitco.Name = "PB_Kitco"
        Me.PB_Kitco.Size = New System.Drawing.Size(547, 74)
        Me.PB_Kitco.TabIndex = 18687
        Me.PB_Kitco.TabStop = False
        '
        'RePrintPaymentVoucherToolStripMenuItem1
        '
        Me.RePrintPaymentVoucherToolStripMenuItem1.Name = "RePrintPaymentVoucherToolStripMenuItem1"
        Me.RePrintPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(443, 38)
        Me.RePrintPaymentVoucherToolStripMenuItem1.Text = "Re-Print PV"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(440, 6)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(607, 137)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(283, 142)
        Me.PictureBox1.TabIndex = 18689
        Me.PictureBox1.TabStop = False
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewClientToolStripMenuItem, Me.UpdateClientInformationToolStripMenuItem})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.ClientsToolStripMenuItem.Text = "Clients"
        '
        'NewClientToolStripMenuItem
        '
        Me.NewClientToolStripMenuItem.Name = "NewClientToolStripMenuItem"
        Me.NewClientToolStripMenuItem.Size = New System.Drawing.Size(476, 38)
        Me.NewClientToolStripMenuItem.Text = "New Client"
        '
        'UpdateClientInformationToolStripMenuItem
        '
        Me.UpdateClientInformationToolStripMenuItem.Name = "UpdateClientInformationToolStripMenuItem"
        Me.UpdateClientInformationToolStripMenuItem.Size = New System.Drawing.Size(476, 38)
        Me.UpdateClientInformationToolStripMenuItem.Text = "Update Client Information"
        '
        'MI_Accounts
        '
        Me.MI_Accounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem, Me.SuppliersToolStripMenuItem, Me.OtherAccountsToolStripMenuItem})
        Me.MI_Accounts.Image = CType(resources.GetObject("MI_Accounts.Image"), System.Drawing.Image)
        Me.MI_Accounts.Name = "MI_Accounts"
        Me.MI_Accounts.Size = New System.Drawing.Size(181, 38)
        Me.MI_Accounts.Text = "Accounts"
        '
        'SuppliersToolStripMenuItem
        '
        Me.SuppliersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSupplierToolStripMenuItem, Me.UpdateSupplierInformationToolStripMenuItem})
        Me.SuppliersToolStripMenuItem.Name = "SuppliersToolStripMenuItem"
        Me.SuppliersToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.SuppliersToolStripMenuItem.Text = "Suppliers"
        '
        'NewSupplierToolStripMenuItem
        '
        Me.NewSupplierToolStripMenuItem.Name = "NewSupplierToolStripMenuItem"
        Me.NewSupplierToolStripMenuItem.Size = New System.Drawing.Size(511, 38)
        Me.NewSupplierToolStripMenuItem.Text = "New Supplier"
        '
        'UpdateSupplierInformationToolStripMenuItem
        '
        Me.UpdateSupplierInformationToolStripMenuItem.Name = "UpdateSupplierInformationToolStripMenuItem"
        Me.UpdateSupplierInformationToolStripMenuItem.Size = New System.Drawing.Size(511, 38)
        Me.UpdateSupplierInformationToolStripMenuItem.Text = "Update Supplier Information"
        '
        'OtherAccountsToolStripMenuItem
        '
        Me.OtherAccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewAccountToolStripMenuItem, Me.UpdateAccountInfromationToolStripMenuItem})
        Me.OtherAccountsToolStripMenuItem.Name = "OtherAccountsToolStripMenuItem"
        Me.OtherAccountsToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.OtherAccountsToolStripMenuItem.Text = "Expense Accounts"
        '
        'NewAccountToolStripMenuItem
        '
        Me.NewAccountToolStripMenuItem.Name = "NewAccountToolStripMenuItem"
        Me.NewAccountToolStripMenuItem.Size = New System.Drawing.Size(511, 38)
        Me.NewAccountToolStripMenuItem.Text = "New Account"
        '
        'UpdateAccountInfromationToolStripMenuItem
        '
        Me.UpdateAccountInfromationToolStripMenuItem.Name = "UpdateAccountInfromationToolStripMenuItem"
        Me.UpdateAccountInfromationToolStripMenuItem.Size = New System.Drawing.Size(511, 38)
        Me.UpdateAccountInfromationToolStripMenuItem.Text = "Update Account Information"
        '
        'ExpenseTypeToolStripMenuItem
        '
        Me.ExpenseTypeToolStripMenuItem.Name = "ExpenseTypeToolStripMenuItem"
        Me.ExpenseTypeToolStripMenuItem.Size = New System.Drawing.Size(381, 38)
        Me.ExpenseTypeToolStripMenuItem.Text = "Expense Type"
        '
        'MI_Setup
        '
        Me.MI_Setup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExchangeRatesToolStripMenuItem, Me.FundsManagementToolStripMenuItem, Me.ToolStripSeparator3, Me.ExpenseTypeToolStripMenuItem, Me.ToolStripSeparator4, Me.InventoryCategoryToolStripMenuItem})
        Me.MI_Setup.Image = CType(resources.GetObject("MI_Setup.Image"), System.Drawing.Image)
        Me.MI_Setup.Name = "MI_Setup"
        Me.MI_Setup.Size = New System.Drawing.Size(132, 38)
        Me.MI_Setup.Text = "Setup"
        '
        'ExchangeRatesToolStripMenuItem
        '
        Me.ExchangeRatesToolStripMenuItem.Name = "ExchangeRatesToolStripMenuItem"
        Me.ExchangeRatesToolStripMenuItem.Size = New System.Drawing.Size(381, 38)
        Me.ExchangeRatesToolStripMenuItem.Text = "Exchange Rates"
        '
        'FundsManagementToolStripMenuItem
        '
        Me.FundsManagementToolStripMenuItem.Name = "FundsManagementToolStripMenuItem"
        Me.FundsManagementToolStripMenuItem.Size = New System.Drawing.Size(381, 38)
        Me.FundsManagementToolStripMenuItem.Text = "Funds Management"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(378, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(378, 6)
        '
        'InventoryCategoryToolStripMenuItem
        '
        Me.InventoryCategoryToolStripMenuItem.Name = "InventoryCategoryToolStripMenuItem"
        Me.InventoryCategoryToolStripMenuItem.Size = New System.Drawing.Size(381, 38)
        Me.InventoryCategoryToolStripMenuItem.Text = "Inventory Category"
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(357, 38)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(357, 38)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'MI_Change_Password
        '
        Me.MI_Change_Password.Name = "MI_Change_Password"
        Me.MI_Change_Password.Size = New System.Drawing.Size(357, 38)
        Me.MI_Change_Password.Text = "Change Password"
        '
        'MI_New_User
        '
        Me.MI_New_User.Name = "MI_New_User"
        Me.MI_New_User.Size = New System.Drawing.Size(357, 38)
        Me.MI_New_User.Text = "New User"
        '
        'MI_File_Menu
        '
        Me.MI_File_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_New_User, Me.MI_User_Maintenance, Me.MI_Change_Password, Me.SwitchUserToolStripMenuItem, Me.LogOutToolStripMenuItem})
        Me.MI_File_Menu.Image = CType(resources.GetObject("MI_File_Menu.Image"), System.Drawing.Image)
        Me.MI_File_Menu.Name = "MI_File_Menu"
        Me.MI_File_Menu.Size = New System.Drawing.Size(100, 38)
        Me.MI_File_Menu.Text = "File"
        '
        'MI_User_Maintenance
        '
        Me.MI_User_Maintenance.Name = "MI_User_Maintenance"
        Me.MI_User_Maintenance.Size = New System.Drawing.Size(357, 38)
        Me.MI_User_Maintenance.Text = "User Maintenance"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Gotham Bold", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_File_Menu, Me.MI_Setup, Me.MI_Accounts, Me.MI_Operations, Me.MI_Reports})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1480, 42)
        Me.MenuStrip1.TabIndex = 18692
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MI_Operations
        '
        Me.MI_Operations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem1, Me.SuppliersToolStripMenuItem2, Me.MI_Expenses, Me.MI_Adjustment})
        Me.MI_Operations.Image = CType(resources.GetObject("MI_Operations.Image"), System.Drawing.Image)
        Me.MI_Operations.Name = "MI_Operations"
        Me.MI_Operations.Size = New System.Drawing.Size(207, 38)
        Me.MI_Operations.Text = "Operations"
        '
        'ClientsToolStripMenuItem1
        '
        Me.ClientsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewReceiptVoucherToolStripMenuItem, Me.RePrintReceiptVoucherToolStripMenuItem, Me.ToolStripSeparator19, Me.NewPaymentVoucherToolStripMenuItem1, Me.RePrintPaymentVoucherToolStripMenuItem, Me.MI_Operations_CLients_Client_Statement})
        Me.ClientsToolStripMenuItem1.Name = "ClientsToolStripMenuItem1"
        Me.ClientsToolStripMenuItem1.Size = New System.Drawing.Size(282, 38)
        Me.ClientsToolStripMenuItem1.Text = "Clients"
        Me.ClientsToolStripMenuItem1.Visible = False
        '
        'NewReceiptVoucherToolStripMenuItem
        '
        Me.NewReceiptVoucherToolStripMenuItem.Name = "NewReceiptVoucherToolStripMenuItem"
        Me.NewReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(515, 38)
        Me.NewReceiptVoucherToolStripMenuItem.Text = "New Receipt Voucher"
        '
        'RePrintReceiptVoucherToolStripMenuItem
        '
        Me.RePrintReceiptVoucherToolStripMenuItem.Name = "RePrintReceiptVoucherToolStripMenuItem"
        Me.RePrintReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(515, 38)
        Me.RePrintReceiptVoucherToolStripMenuItem.Text = "Re-Print Receipt Voucher"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(512, 6)
        '
        'NewPaymentVoucherToolStripMenuItem1
        '
        Me.NewPaymentVoucherToolStripMenuItem1.Name = "NewPaymentVoucherToolStripMenuItem1"
        Me.NewPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(515, 38)
        Me.NewPaymentVoucherToolStripMenuItem1.Text = "New Client Payment Voucher"
        '
        'RePrintPaymentVoucherToolStripMenuItem
        '
        Me.RePrintPaymentVoucherToolStripMenuItem.Name = "RePrintPaymentVoucherToolStripMenuItem"
        Me.RePrintPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(515, 38)
        Me.RePrintPaymentVoucherToolStripMenuItem.Text = "Re-Print Payment Voucher"
        '
        'MI_Operations_CLients_Client_Statement
        '
        Me.MI_Operations_CLients_Client_Statement.Name = "MI_Operations_CLients_Client_Statement"
        Me.MI_Operations_CLients_Client_Statement.Size = New System.Drawing.Size(515, 38)
        Me.MI_Operations_CLients_Client_Statement.Text = "Client Statetment"
        '
        'SuppliersToolStripMenuItem2
        '
        Me.SuppliersToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldPurchaseToolStripMenuItem, Me.ToolStripSeparator2, Me.NewPaymentVoucherToolStripMenuItem, Me.RePrintPaymentVoucherToolStripMenuItem1})
        Me.SuppliersToolStripMenuItem2.Name = "SuppliersToolStripMenuItem2"
        Me.SuppliersToolStripMenuItem2.Size = New System.Drawing.Size(282, 38)
        Me.SuppliersToolStripMenuItem2.Text = "Suppliers"
        '
        'GoldPurchaseToolStripMenuItem
        '
        Me.GoldPurchaseToolStripMenuItem.Name = "GoldPurchaseToolStripMenuItem"
        Me.GoldPurchaseToolStripMenuItem.Size = New System.Drawing.Size(443, 38)
        Me.GoldPurchaseToolStripMenuItem.Text = "Purchase From Supplier"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(592, 105)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(403, 20)
        Me.Panel2.TabIndex = 18688
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(532, 209)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(52, 32)
        Me.DG_TEMP.TabIndex = 18691
        Me.DG_TEMP.Visible = False
        '
        'L_SyriLix
        '
        Me.L_SyriLix.BackColor = System.Drawing.SystemColors.Control
        Me.L_SyriLix.BackgroundImage = CType(resources.GetObject("L_SyriLix.BackgroundImage"), System.Drawing.Image)
        Me.L_SyriLix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.L_SyriLix.Location = New System.Drawing.Point(1096, 52)
        Me.L_SyriLix.Margin = New System.Windows.Forms.Padding(4)
        Me.L_SyriLix.Name = "L_SyriLix"
        Me.L_SyriLix.Size = New System.Drawing.Size(296, 73)
        Me.L_SyriLix.TabIndex = 18700
        Me.L_SyriLix.TabStop = False
        '
        'L_Soft_Name
        '
        Me.L_Soft_Name.AutoSize = True
        Me.L_Soft_Name.BackColor = System.Drawing.Color.White
        Me.L_Soft_Name.Font = New System.Drawing.Font("Garamond", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Soft_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(198, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.L_Soft_Name.Location = New System.Drawing.Point(1044, 177)
        Me.L_Soft_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Soft_Name.Name = "L_Soft_Name"
        Me.L_Soft_Name.Size = New System.Drawing.Size(252, 68)
        Me.L_Soft_Name.TabIndex = 18698
        Me.L_Soft_Name.Text = "SyriLix"
        Me.L_Soft_Name.Visible = False
        '
        'PICTURE
        '
        Me.PICTURE.BackColor = System.Drawing.SystemColors.Control
        Me.PICTURE.BackgroundImage = CType(resources.GetObject("PICTURE.BackgroundImage"), System.Drawing.Image)
        Me.PICTURE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PICTURE.Location = New System.Drawing.Point(1256, 129)
        Me.PICTURE.Margin = New System.Windows.Forms.Padding(4)
        Me.PICTURE.Name = "PICTURE"
        Me.PICTURE.Size = New System.Drawing.Size(136, 41)
        Me.PICTURE.TabIndex = 18697
        Me.PICTURE.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Freestyle Script", 24.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1092, 129)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 47)
        Me.Label1.TabIndex = 18699
        Me.Label1.Text = "Created By"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(28, 435)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(471, 54)
        Me.Button4.TabIndex = 18701
        Me.Button4.Text = "Open Sales Order"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Frm_Main_Template_Lite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1480, 1055)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.L_SyriLix)
        Me.Controls.Add(Me.L_Soft_Name)
        Me.Controls.Add(Me.PICTURE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Daily_Transactions)
        Me.Controls.Add(Me.PB_Kitco)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Main_Template_Lite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L_SyriLix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTURE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NewPaymentVoucherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Expenses As ToolStripMenuItem
    Friend WithEvents NewExpensesEntryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExpensePaymentNewPVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As ToolStripSeparator
    Friend WithEvents RePrintPVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Adjustment As ToolStripMenuItem
    Friend WithEvents AdjustmentNewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdjustmentRCPVGoldPurchaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteExpenseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeletePurchaseFromSupplierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Reports As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents SuppliersToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ListOfSuppliersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupplierStatementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExpenseAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListOfAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AccountsStatementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As ToolStripSeparator
    Friend WithEvents AdjustmentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents ExpensesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExpenseReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents DiamondsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Daily_Transactions As Button
    Friend WithEvents PB_Kitco As PictureBox
    Friend WithEvents RePrintPaymentVoucherToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewClientToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateClientInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Accounts As ToolStripMenuItem
    Friend WithEvents SuppliersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewSupplierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateSupplierInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OtherAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewAccountToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateAccountInfromationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExpenseTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Setup As ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SwitchUserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Change_Password As ToolStripMenuItem
    Friend WithEvents MI_New_User As ToolStripMenuItem
    Friend WithEvents MI_File_Menu As ToolStripMenuItem
    Friend WithEvents MI_User_Maintenance As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MI_Operations As ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents NewReceiptVoucherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RePrintReceiptVoucherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents NewPaymentVoucherToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents RePrintPaymentVoucherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Operations_CLients_Client_Statement As ToolStripMenuItem
    Friend WithEvents SuppliersToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents GoldPurchaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents ExchangeRatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FundsManagementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents InventoryCategoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents L_SyriLix As PictureBox
    Friend WithEvents L_Soft_Name As Label
    Friend WithEvents PICTURE As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents ClientsToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ListOfClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientStatementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ClientDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InventoryReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents FundsReportToolStripMenuItem As ToolStripMenuItem
End Class
