<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Main_Al_Obvezo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main_Al_Obvezo))
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.L_Soft_Name = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MI_File_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_User = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_User_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Change_Password = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateClientInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateSupplierInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateAccountInfromationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_CLients_Client_Statement = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseFromSupplierDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.SuppliersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfSuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdjustmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.SupplierPurchasesDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiamondsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_WholeSale_Transactions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Daily_Transactions = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PB_Kitco = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.B_WholeSale = New System.Windows.Forms.Button()
        Me.ProductionDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(697, 261)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(52, 32)
        Me.DG_TEMP.TabIndex = 18676
        Me.DG_TEMP.Visible = False
        '
        'L_Soft_Name
        '
        Me.L_Soft_Name.AutoSize = True
        Me.L_Soft_Name.BackColor = System.Drawing.Color.White
        Me.L_Soft_Name.Font = New System.Drawing.Font("Garamond", 36.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Soft_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Soft_Name.Location = New System.Drawing.Point(987, 140)
        Me.L_Soft_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Soft_Name.Name = "L_Soft_Name"
        Me.L_Soft_Name.Size = New System.Drawing.Size(252, 68)
        Me.L_Soft_Name.TabIndex = 18674
        Me.L_Soft_Name.Text = "SyriLix"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Freestyle Script", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1013, 69)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 71)
        Me.Label3.TabIndex = 18670
        Me.Label3.Text = "SyriLix "
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(592, 119)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(403, 20)
        Me.Panel2.TabIndex = 18672
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Gotham Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_File_Menu, Me.MI_Setup, Me.MI_Accounts, Me.MI_Operations, Me.MI_Reports})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1565, 44)
        Me.MenuStrip1.TabIndex = 18680
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MI_File_Menu
        '
        Me.MI_File_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_New_User, Me.MI_User_Maintenance, Me.MI_Change_Password, Me.SwitchUserToolStripMenuItem, Me.LogOutToolStripMenuItem})
        Me.MI_File_Menu.Image = CType(resources.GetObject("MI_File_Menu.Image"), System.Drawing.Image)
        Me.MI_File_Menu.Name = "MI_File_Menu"
        Me.MI_File_Menu.Size = New System.Drawing.Size(105, 40)
        Me.MI_File_Menu.Text = "File"
        '
        'MI_New_User
        '
        Me.MI_New_User.Name = "MI_New_User"
        Me.MI_New_User.Size = New System.Drawing.Size(375, 40)
        Me.MI_New_User.Text = "New User"
        '
        'MI_User_Maintenance
        '
        Me.MI_User_Maintenance.Name = "MI_User_Maintenance"
        Me.MI_User_Maintenance.Size = New System.Drawing.Size(375, 40)
        Me.MI_User_Maintenance.Text = "User Maintenance"
        '
        'MI_Change_Password
        '
        Me.MI_Change_Password.Name = "MI_Change_Password"
        Me.MI_Change_Password.Size = New System.Drawing.Size(375, 40)
        Me.MI_Change_Password.Text = "Change Password"
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(375, 40)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(375, 40)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        '
        'MI_Setup
        '
        Me.MI_Setup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpenseTypeToolStripMenuItem, Me.ProductionDescriptionToolStripMenuItem})
        Me.MI_Setup.Image = CType(resources.GetObject("MI_Setup.Image"), System.Drawing.Image)
        Me.MI_Setup.Name = "MI_Setup"
        Me.MI_Setup.Size = New System.Drawing.Size(137, 40)
        Me.MI_Setup.Text = "Setup"
        '
        'ExpenseTypeToolStripMenuItem
        '
        Me.ExpenseTypeToolStripMenuItem.Name = "ExpenseTypeToolStripMenuItem"
        Me.ExpenseTypeToolStripMenuItem.Size = New System.Drawing.Size(457, 40)
        Me.ExpenseTypeToolStripMenuItem.Text = "Expense Type"
        '
        'MI_Accounts
        '
        Me.MI_Accounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem, Me.SuppliersToolStripMenuItem, Me.OtherAccountsToolStripMenuItem})
        Me.MI_Accounts.Image = CType(resources.GetObject("MI_Accounts.Image"), System.Drawing.Image)
        Me.MI_Accounts.Name = "MI_Accounts"
        Me.MI_Accounts.Size = New System.Drawing.Size(191, 40)
        Me.MI_Accounts.Text = "Accounts"
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewClientToolStripMenuItem, Me.UpdateClientInformationToolStripMenuItem})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(383, 40)
        Me.ClientsToolStripMenuItem.Text = "Clients"
        Me.ClientsToolStripMenuItem.Visible = False
        '
        'NewClientToolStripMenuItem
        '
        Me.NewClientToolStripMenuItem.Name = "NewClientToolStripMenuItem"
        Me.NewClientToolStripMenuItem.Size = New System.Drawing.Size(502, 40)
        Me.NewClientToolStripMenuItem.Text = "New Client"
        '
        'UpdateClientInformationToolStripMenuItem
        '
        Me.UpdateClientInformationToolStripMenuItem.Name = "UpdateClientInformationToolStripMenuItem"
        Me.UpdateClientInformationToolStripMenuItem.Size = New System.Drawing.Size(502, 40)
        Me.UpdateClientInformationToolStripMenuItem.Text = "Update Client Information"
        '
        'SuppliersToolStripMenuItem
        '
        Me.SuppliersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSupplierToolStripMenuItem, Me.UpdateSupplierInformationToolStripMenuItem})
        Me.SuppliersToolStripMenuItem.Name = "SuppliersToolStripMenuItem"
        Me.SuppliersToolStripMenuItem.Size = New System.Drawing.Size(383, 40)
        Me.SuppliersToolStripMenuItem.Text = "Suppliers"
        '
        'NewSupplierToolStripMenuItem
        '
        Me.NewSupplierToolStripMenuItem.Name = "NewSupplierToolStripMenuItem"
        Me.NewSupplierToolStripMenuItem.Size = New System.Drawing.Size(540, 40)
        Me.NewSupplierToolStripMenuItem.Text = "New Supplier"
        '
        'UpdateSupplierInformationToolStripMenuItem
        '
        Me.UpdateSupplierInformationToolStripMenuItem.Name = "UpdateSupplierInformationToolStripMenuItem"
        Me.UpdateSupplierInformationToolStripMenuItem.Size = New System.Drawing.Size(540, 40)
        Me.UpdateSupplierInformationToolStripMenuItem.Text = "Update Supplier Information"
        '
        'OtherAccountsToolStripMenuItem
        '
        Me.OtherAccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewAccountToolStripMenuItem, Me.UpdateAccountInfromationToolStripMenuItem})
        Me.OtherAccountsToolStripMenuItem.Name = "OtherAccountsToolStripMenuItem"
        Me.OtherAccountsToolStripMenuItem.Size = New System.Drawing.Size(383, 40)
        Me.OtherAccountsToolStripMenuItem.Text = "Expense Accounts"
        '
        'NewAccountToolStripMenuItem
        '
        Me.NewAccountToolStripMenuItem.Name = "NewAccountToolStripMenuItem"
        Me.NewAccountToolStripMenuItem.Size = New System.Drawing.Size(540, 40)
        Me.NewAccountToolStripMenuItem.Text = "New Account"
        '
        'UpdateAccountInfromationToolStripMenuItem
        '
        Me.UpdateAccountInfromationToolStripMenuItem.Name = "UpdateAccountInfromationToolStripMenuItem"
        Me.UpdateAccountInfromationToolStripMenuItem.Size = New System.Drawing.Size(540, 40)
        Me.UpdateAccountInfromationToolStripMenuItem.Text = "Update Account Information"
        '
        'MI_Operations
        '
        Me.MI_Operations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem1, Me.SuppliersToolStripMenuItem2, Me.MI_Expenses, Me.MI_Adjustment})
        Me.MI_Operations.Image = CType(resources.GetObject("MI_Operations.Image"), System.Drawing.Image)
        Me.MI_Operations.Name = "MI_Operations"
        Me.MI_Operations.Size = New System.Drawing.Size(218, 40)
        Me.MI_Operations.Text = "Operations"
        '
        'ClientsToolStripMenuItem1
        '
        Me.ClientsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewReceiptVoucherToolStripMenuItem, Me.RePrintReceiptVoucherToolStripMenuItem, Me.ToolStripSeparator19, Me.NewPaymentVoucherToolStripMenuItem1, Me.RePrintPaymentVoucherToolStripMenuItem, Me.MI_Operations_CLients_Client_Statement})
        Me.ClientsToolStripMenuItem1.Name = "ClientsToolStripMenuItem1"
        Me.ClientsToolStripMenuItem1.Size = New System.Drawing.Size(295, 40)
        Me.ClientsToolStripMenuItem1.Text = "Clients"
        Me.ClientsToolStripMenuItem1.Visible = False
        '
        'NewReceiptVoucherToolStripMenuItem
        '
        Me.NewReceiptVoucherToolStripMenuItem.Name = "NewReceiptVoucherToolStripMenuItem"
        Me.NewReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(547, 40)
        Me.NewReceiptVoucherToolStripMenuItem.Text = "New Receipt Voucher"
        '
        'RePrintReceiptVoucherToolStripMenuItem
        '
        Me.RePrintReceiptVoucherToolStripMenuItem.Name = "RePrintReceiptVoucherToolStripMenuItem"
        Me.RePrintReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(547, 40)
        Me.RePrintReceiptVoucherToolStripMenuItem.Text = "Re-Print Receipt Voucher"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(544, 6)
        '
        'NewPaymentVoucherToolStripMenuItem1
        '
        Me.NewPaymentVoucherToolStripMenuItem1.Name = "NewPaymentVoucherToolStripMenuItem1"
        Me.NewPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(547, 40)
        Me.NewPaymentVoucherToolStripMenuItem1.Text = "New Client Payment Voucher"
        '
        'RePrintPaymentVoucherToolStripMenuItem
        '
        Me.RePrintPaymentVoucherToolStripMenuItem.Name = "RePrintPaymentVoucherToolStripMenuItem"
        Me.RePrintPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(547, 40)
        Me.RePrintPaymentVoucherToolStripMenuItem.Text = "Re-Print Payment Voucher"
        '
        'MI_Operations_CLients_Client_Statement
        '
        Me.MI_Operations_CLients_Client_Statement.Name = "MI_Operations_CLients_Client_Statement"
        Me.MI_Operations_CLients_Client_Statement.Size = New System.Drawing.Size(547, 40)
        Me.MI_Operations_CLients_Client_Statement.Text = "Client Statetment"
        '
        'SuppliersToolStripMenuItem2
        '
        Me.SuppliersToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseFromSupplierDetailsToolStripMenuItem, Me.GoldPurchaseToolStripMenuItem, Me.ToolStripSeparator2, Me.NewPaymentVoucherToolStripMenuItem, Me.RePrintPaymentVoucherToolStripMenuItem1})
        Me.SuppliersToolStripMenuItem2.Name = "SuppliersToolStripMenuItem2"
        Me.SuppliersToolStripMenuItem2.Size = New System.Drawing.Size(295, 40)
        Me.SuppliersToolStripMenuItem2.Text = "Suppliers"
        '
        'PurchaseFromSupplierDetailsToolStripMenuItem
        '
        Me.PurchaseFromSupplierDetailsToolStripMenuItem.Name = "PurchaseFromSupplierDetailsToolStripMenuItem"
        Me.PurchaseFromSupplierDetailsToolStripMenuItem.Size = New System.Drawing.Size(583, 40)
        Me.PurchaseFromSupplierDetailsToolStripMenuItem.Text = "Purchase From Supplier Details"
        '
        'GoldPurchaseToolStripMenuItem
        '
        Me.GoldPurchaseToolStripMenuItem.Name = "GoldPurchaseToolStripMenuItem"
        Me.GoldPurchaseToolStripMenuItem.Size = New System.Drawing.Size(583, 40)
        Me.GoldPurchaseToolStripMenuItem.Text = "Purchase From Supplier"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(580, 6)
        '
        'NewPaymentVoucherToolStripMenuItem
        '
        Me.NewPaymentVoucherToolStripMenuItem.Name = "NewPaymentVoucherToolStripMenuItem"
        Me.NewPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(583, 40)
        Me.NewPaymentVoucherToolStripMenuItem.Text = "New Payment Voucher"
        '
        'RePrintPaymentVoucherToolStripMenuItem1
        '
        Me.RePrintPaymentVoucherToolStripMenuItem1.Name = "RePrintPaymentVoucherToolStripMenuItem1"
        Me.RePrintPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(583, 40)
        Me.RePrintPaymentVoucherToolStripMenuItem1.Text = "Re-Print PV"
        '
        'MI_Expenses
        '
        Me.MI_Expenses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewExpensesEntryToolStripMenuItem, Me.ExpensePaymentNewPVToolStripMenuItem, Me.ToolStripSeparator21, Me.RePrintPVToolStripMenuItem})
        Me.MI_Expenses.Name = "MI_Expenses"
        Me.MI_Expenses.Size = New System.Drawing.Size(295, 40)
        Me.MI_Expenses.Text = "Expenses"
        '
        'NewExpensesEntryToolStripMenuItem
        '
        Me.NewExpensesEntryToolStripMenuItem.Name = "NewExpensesEntryToolStripMenuItem"
        Me.NewExpensesEntryToolStripMenuItem.Size = New System.Drawing.Size(510, 40)
        Me.NewExpensesEntryToolStripMenuItem.Text = "New Expenses Entry"
        '
        'ExpensePaymentNewPVToolStripMenuItem
        '
        Me.ExpensePaymentNewPVToolStripMenuItem.Name = "ExpensePaymentNewPVToolStripMenuItem"
        Me.ExpensePaymentNewPVToolStripMenuItem.Size = New System.Drawing.Size(510, 40)
        Me.ExpensePaymentNewPVToolStripMenuItem.Text = "Expense Payment Voucher"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(507, 6)
        '
        'RePrintPVToolStripMenuItem
        '
        Me.RePrintPVToolStripMenuItem.Name = "RePrintPVToolStripMenuItem"
        Me.RePrintPVToolStripMenuItem.Size = New System.Drawing.Size(510, 40)
        Me.RePrintPVToolStripMenuItem.Text = "Re-Print PV"
        '
        'MI_Adjustment
        '
        Me.MI_Adjustment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdjustmentNewToolStripMenuItem, Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem, Me.DeleteExpenseToolStripMenuItem, Me.DeletePurchaseFromSupplierToolStripMenuItem})
        Me.MI_Adjustment.Name = "MI_Adjustment"
        Me.MI_Adjustment.Size = New System.Drawing.Size(295, 40)
        Me.MI_Adjustment.Text = "Adjustments"
        '
        'AdjustmentNewToolStripMenuItem
        '
        Me.AdjustmentNewToolStripMenuItem.Name = "AdjustmentNewToolStripMenuItem"
        Me.AdjustmentNewToolStripMenuItem.Size = New System.Drawing.Size(577, 40)
        Me.AdjustmentNewToolStripMenuItem.Text = "New Account Adjustment"
        '
        'AdjustmentRCPVGoldPurchaseToolStripMenuItem
        '
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Name = "AdjustmentRCPVGoldPurchaseToolStripMenuItem"
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Size = New System.Drawing.Size(577, 40)
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem.Text = "Adjustment RV / PV "
        '
        'DeleteExpenseToolStripMenuItem
        '
        Me.DeleteExpenseToolStripMenuItem.Name = "DeleteExpenseToolStripMenuItem"
        Me.DeleteExpenseToolStripMenuItem.Size = New System.Drawing.Size(577, 40)
        Me.DeleteExpenseToolStripMenuItem.Text = "Delete Expense"
        '
        'DeletePurchaseFromSupplierToolStripMenuItem
        '
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Name = "DeletePurchaseFromSupplierToolStripMenuItem"
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Size = New System.Drawing.Size(577, 40)
        Me.DeletePurchaseFromSupplierToolStripMenuItem.Text = "Delete Purchase From Supplier"
        '
        'MI_Reports
        '
        Me.MI_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.SuppliersToolStripMenuItem1, Me.ExpenseAccountsToolStripMenuItem, Me.ToolStripSeparator28, Me.AdjustmentsToolStripMenuItem, Me.ToolStripSeparator15, Me.SupplierPurchasesDetailsToolStripMenuItem, Me.ExpensesToolStripMenuItem, Me.ExpenseReportToolStripMenuItem, Me.ToolStripSeparator18, Me.DiamondsReportToolStripMenuItem, Me.MI_WholeSale_Transactions, Me.ProductionReportToolStripMenuItem})
        Me.MI_Reports.Image = CType(resources.GetObject("MI_Reports.Image"), System.Drawing.Image)
        Me.MI_Reports.Name = "MI_Reports"
        Me.MI_Reports.Size = New System.Drawing.Size(169, 40)
        Me.MI_Reports.Text = "Reports"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(504, 6)
        '
        'SuppliersToolStripMenuItem1
        '
        Me.SuppliersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfSuppliersToolStripMenuItem, Me.SupplierStatementToolStripMenuItem})
        Me.SuppliersToolStripMenuItem1.Name = "SuppliersToolStripMenuItem1"
        Me.SuppliersToolStripMenuItem1.Size = New System.Drawing.Size(507, 40)
        Me.SuppliersToolStripMenuItem1.Text = "Suppliers"
        '
        'ListOfSuppliersToolStripMenuItem
        '
        Me.ListOfSuppliersToolStripMenuItem.Name = "ListOfSuppliersToolStripMenuItem"
        Me.ListOfSuppliersToolStripMenuItem.Size = New System.Drawing.Size(397, 40)
        Me.ListOfSuppliersToolStripMenuItem.Text = "List Of Suppliers"
        '
        'SupplierStatementToolStripMenuItem
        '
        Me.SupplierStatementToolStripMenuItem.Name = "SupplierStatementToolStripMenuItem"
        Me.SupplierStatementToolStripMenuItem.Size = New System.Drawing.Size(397, 40)
        Me.SupplierStatementToolStripMenuItem.Text = "Supplier Statement"
        '
        'ExpenseAccountsToolStripMenuItem
        '
        Me.ExpenseAccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfAccountsToolStripMenuItem, Me.AccountsStatementToolStripMenuItem})
        Me.ExpenseAccountsToolStripMenuItem.Name = "ExpenseAccountsToolStripMenuItem"
        Me.ExpenseAccountsToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.ExpenseAccountsToolStripMenuItem.Text = "Expense Accounts"
        '
        'ListOfAccountsToolStripMenuItem
        '
        Me.ListOfAccountsToolStripMenuItem.Name = "ListOfAccountsToolStripMenuItem"
        Me.ListOfAccountsToolStripMenuItem.Size = New System.Drawing.Size(412, 40)
        Me.ListOfAccountsToolStripMenuItem.Text = "List of Accounts"
        '
        'AccountsStatementToolStripMenuItem
        '
        Me.AccountsStatementToolStripMenuItem.Name = "AccountsStatementToolStripMenuItem"
        Me.AccountsStatementToolStripMenuItem.Size = New System.Drawing.Size(412, 40)
        Me.AccountsStatementToolStripMenuItem.Text = "Accounts Statement"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(504, 6)
        '
        'AdjustmentsToolStripMenuItem
        '
        Me.AdjustmentsToolStripMenuItem.Name = "AdjustmentsToolStripMenuItem"
        Me.AdjustmentsToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.AdjustmentsToolStripMenuItem.Text = "Adjustments Report"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(504, 6)
        '
        'SupplierPurchasesDetailsToolStripMenuItem
        '
        Me.SupplierPurchasesDetailsToolStripMenuItem.Name = "SupplierPurchasesDetailsToolStripMenuItem"
        Me.SupplierPurchasesDetailsToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.SupplierPurchasesDetailsToolStripMenuItem.Text = "Supplier Purchases Details"
        '
        'ExpensesToolStripMenuItem
        '
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.ExpensesToolStripMenuItem.Text = "Supplier Purchases"
        '
        'ExpenseReportToolStripMenuItem
        '
        Me.ExpenseReportToolStripMenuItem.Name = "ExpenseReportToolStripMenuItem"
        Me.ExpenseReportToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.ExpenseReportToolStripMenuItem.Text = "Expense Report"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(504, 6)
        '
        'DiamondsReportToolStripMenuItem
        '
        Me.DiamondsReportToolStripMenuItem.Name = "DiamondsReportToolStripMenuItem"
        Me.DiamondsReportToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.DiamondsReportToolStripMenuItem.Text = "Diamonds Report"
        '
        'MI_WholeSale_Transactions
        '
        Me.MI_WholeSale_Transactions.Name = "MI_WholeSale_Transactions"
        Me.MI_WholeSale_Transactions.Size = New System.Drawing.Size(507, 40)
        Me.MI_WholeSale_Transactions.Text = "WholeSale Transactions"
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
        Me.Button4.Location = New System.Drawing.Point(28, 436)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(471, 54)
        Me.Button4.TabIndex = 18685
        Me.Button4.Text = "PRINT NOTE"
        Me.Button4.UseVisualStyleBackColor = False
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
        Me.Button3.Location = New System.Drawing.Point(28, 338)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(471, 54)
        Me.Button3.TabIndex = 18684
        Me.Button3.Text = "EXPENSES"
        Me.Button3.UseVisualStyleBackColor = False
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
        Me.Button1.Location = New System.Drawing.Point(28, 239)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(471, 54)
        Me.Button1.TabIndex = 18682
        Me.Button1.Text = "DIAMOND UPDATE"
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
        Me.B_Daily_Transactions.Location = New System.Drawing.Point(28, 153)
        Me.B_Daily_Transactions.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Daily_Transactions.Name = "B_Daily_Transactions"
        Me.B_Daily_Transactions.Size = New System.Drawing.Size(471, 54)
        Me.B_Daily_Transactions.TabIndex = 18681
        Me.B_Daily_Transactions.Text = "CREATE NEW DIAMOND"
        Me.B_Daily_Transactions.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(1217, 85)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(136, 41)
        Me.PictureBox2.TabIndex = 18669
        Me.PictureBox2.TabStop = False
        '
        'PB_Kitco
        '
        Me.PB_Kitco.Location = New System.Drawing.Point(472, 74)
        Me.PB_Kitco.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Kitco.Name = "PB_Kitco"
        Me.PB_Kitco.Size = New System.Drawing.Size(547, 74)
        Me.PB_Kitco.TabIndex = 18671
        Me.PB_Kitco.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(607, 151)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(283, 142)
        Me.PictureBox1.TabIndex = 18673
        Me.PictureBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(28, 623)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(471, 54)
        Me.Button5.TabIndex = 18686
        Me.Button5.Text = "PRODUCTION"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(28, 713)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(471, 54)
        Me.Button6.TabIndex = 18687
        Me.Button6.Text = "PRODUCTION REPORT"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'B_WholeSale
        '
        Me.B_WholeSale.BackColor = System.Drawing.Color.Gray
        Me.B_WholeSale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_WholeSale.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_WholeSale.FlatAppearance.BorderSize = 0
        Me.B_WholeSale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_WholeSale.Font = New System.Drawing.Font("Gotham Bold", 11.0!)
        Me.B_WholeSale.ForeColor = System.Drawing.Color.White
        Me.B_WholeSale.Location = New System.Drawing.Point(1147, 338)
        Me.B_WholeSale.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_WholeSale.Name = "B_WholeSale"
        Me.B_WholeSale.Size = New System.Drawing.Size(381, 54)
        Me.B_WholeSale.TabIndex = 18688
        Me.B_WholeSale.Text = "WHOLESALE"
        Me.B_WholeSale.UseVisualStyleBackColor = False
        Me.B_WholeSale.Visible = False
        '
        'ProductionDescriptionToolStripMenuItem
        '
        Me.ProductionDescriptionToolStripMenuItem.Name = "ProductionDescriptionToolStripMenuItem"
        Me.ProductionDescriptionToolStripMenuItem.Size = New System.Drawing.Size(457, 40)
        Me.ProductionDescriptionToolStripMenuItem.Text = "Production Description"
        '
        'ProductionReportToolStripMenuItem
        '
        Me.ProductionReportToolStripMenuItem.Name = "ProductionReportToolStripMenuItem"
        Me.ProductionReportToolStripMenuItem.Size = New System.Drawing.Size(507, 40)
        Me.ProductionReportToolStripMenuItem.Text = "Production Report"
        '
        'Frm_Main_Al_Obvezo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1565, 823)
        Me.Controls.Add(Me.B_WholeSale)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Daily_Transactions)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.L_Soft_Name)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PB_Kitco)
        Me.Controls.Add(Me.PictureBox1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Main_Al_Obvezo"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Main Page"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents L_Soft_Name As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PB_Kitco As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MI_File_Menu As ToolStripMenuItem
    Friend WithEvents MI_New_User As ToolStripMenuItem
    Friend WithEvents MI_User_Maintenance As ToolStripMenuItem
    Friend WithEvents MI_Change_Password As ToolStripMenuItem
    Friend WithEvents SwitchUserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LogOutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Setup As ToolStripMenuItem
    Friend WithEvents ExpenseTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Accounts As ToolStripMenuItem
    Friend WithEvents ClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewClientToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateClientInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SuppliersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewSupplierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateSupplierInformationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OtherAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewAccountToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateAccountInfromationToolStripMenuItem As ToolStripMenuItem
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
    Friend WithEvents NewPaymentVoucherToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RePrintPaymentVoucherToolStripMenuItem1 As ToolStripMenuItem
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
    Friend WithEvents B_Daily_Transactions As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents DiamondsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PurchaseFromSupplierDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Button3 As Button
    Friend WithEvents SupplierPurchasesDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents B_WholeSale As Button
    Friend WithEvents MI_WholeSale_Transactions As ToolStripMenuItem
    Friend WithEvents ProductionDescriptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProductionReportToolStripMenuItem As ToolStripMenuItem
End Class
