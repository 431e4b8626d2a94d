Partial Class Frm_Setup_Profile_Access_Details
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Profile_Access_Details))
        Me.CB_Profile_Name = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ITalk_GroupBox7 = New iTalk.iTalk_GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Rep_Inventory_Audit_Log = New SyriLix.Toggle()
        Me.Rep_Inventory = New SyriLix.Toggle()
        Me.Rep_Management_Reports = New SyriLix.Toggle()
        Me.Rep_Dashboard = New SyriLix.Toggle()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Rep_Date_Range_Access = New SyriLix.Toggle()
        Me.Rep_Clients = New SyriLix.Toggle()
        Me.Reports = New SyriLix.Toggle()
        Me.Rep_Suppliers = New SyriLix.Toggle()
        Me.Rep_Expenses = New SyriLix.Toggle()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox5 = New iTalk.iTalk_GroupBox()
        Me.Daily_Management = New SyriLix.Toggle()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox4 = New iTalk.iTalk_GroupBox()
        Me.ACCT_Accounts_Menu = New SyriLix.Toggle()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ACCT_Warehouses = New SyriLix.Toggle()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ACCT_Bank_Accounts = New SyriLix.Toggle()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox6 = New iTalk.iTalk_GroupBox()
        Me.OP_BackDated_Transaction = New SyriLix.Toggle()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.OP_Inventory_Update_Delete = New SyriLix.Toggle()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.OP_Accounts_Scan_Only = New SyriLix.Toggle()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.OP_Validation_Scan_Only = New SyriLix.Toggle()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.OP_Update_Limited_Fields = New SyriLix.Toggle()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.OP_Appraisal = New SyriLix.Toggle()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.OP_Website = New SyriLix.Toggle()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.OP_Gold_Purchase = New SyriLix.Toggle()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Op_Remodel = New SyriLix.Toggle()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Op_Repairs = New SyriLix.Toggle()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Op_Production = New SyriLix.Toggle()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Op_Quotation = New SyriLix.Toggle()
        Me.OP_Inventory_Validation = New SyriLix.Toggle()
        Me.OP_Consignment = New SyriLix.Toggle()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Op_Supplier = New SyriLix.Toggle()
        Me.OP_Payroll = New SyriLix.Toggle()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.OP_Sales = New SyriLix.Toggle()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.OP_Repair_Price_Update = New SyriLix.Toggle()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.OP_Adjustments = New SyriLix.Toggle()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.OP_Exceed_Allowed_Discount = New SyriLix.Toggle()
        Me.OP_Clients_PV = New SyriLix.Toggle()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Op_Clients = New SyriLix.Toggle()
        Me.Op_Inventory_Reception = New SyriLix.Toggle()
        Me.Op_Consignment_Actions = New SyriLix.Toggle()
        Me.Op_Inventory_Transfer = New SyriLix.Toggle()
        Me.Op_Expenses = New SyriLix.Toggle()
        Me.Operations = New SyriLix.Toggle()
        Me.Op_Inventory_Management = New SyriLix.Toggle()
        Me.ITalk_GroupBox3 = New iTalk.iTalk_GroupBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Gen_Search_All_Warehouses = New SyriLix.Toggle()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Gen_Cash_RV_PV = New SyriLix.Toggle()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Gen_Check_Status_Main_Screen = New SyriLix.Toggle()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Gen_Override_Gold_Weight_Validation = New SyriLix.Toggle()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Gen_Block_Sales_Under_Cost = New SyriLix.Toggle()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Gen_Switch_Counters = New SyriLix.Toggle()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Gen_Print_Catalog = New SyriLix.Toggle()
        Me.Gen_SMS = New SyriLix.Toggle()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Gen_Bulk_Features = New SyriLix.Toggle()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Gen_Software_Update = New SyriLix.Toggle()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Gen_Show_Cost_Price = New SyriLix.Toggle()
        Me.Gen_Adjustment_Flag = New SyriLix.Toggle()
        Me.Gen_User_Maintenance = New SyriLix.Toggle()
        Me.Gen_Update_Warehouse = New SyriLix.Toggle()
        Me.Rep_Funds = New SyriLix.Toggle()
        Me.ITalk_GroupBox2 = New iTalk.iTalk_GroupBox()
        Me.Setup = New SyriLix.Toggle()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox1 = New iTalk.iTalk_GroupBox()
        Me.Tools_Funds_Report = New SyriLix.Toggle()
        Me.Tools_Repairs_Report = New SyriLix.Toggle()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Tools_Gold_Purchase_Report = New SyriLix.Toggle()
        Me.Tools_Sales_Report = New SyriLix.Toggle()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Tools_Exchange_Rates = New SyriLix.Toggle()
        Me.Tools_Inventory_Reprint = New SyriLix.Toggle()
        Me.Tools_Inventory_Report = New SyriLix.Toggle()
        Me.Tools_Inventory_Reception = New SyriLix.Toggle()
        Me.Tools = New SyriLix.Toggle()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Save = New iTalk.iTalk_Button_1()
        Me.B_New = New iTalk.iTalk_Button_2()
        Me.B_Delete = New iTalk.iTalk_Button_2()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Gen_Client_360 = New SyriLix.Toggle()
        Me.Panel1.SuspendLayout()
        Me.ITalk_GroupBox7.SuspendLayout()
        Me.ITalk_GroupBox5.SuspendLayout()
        Me.ITalk_GroupBox4.SuspendLayout()
        Me.ITalk_GroupBox6.SuspendLayout()
        Me.ITalk_GroupBox3.SuspendLayout()
        Me.ITalk_GroupBox2.SuspendLayout()
        Me.ITalk_GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CB_Profile_Name
        '
        Me.CB_Profile_Name.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CB_Profile_Name.FormattingEnabled = True
        Me.CB_Profile_Name.Location = New System.Drawing.Point(96, 12)
        Me.CB_Profile_Name.Name = "CB_Profile_Name"
        Me.CB_Profile_Name.Size = New System.Drawing.Size(304, 25)
        Me.CB_Profile_Name.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Profile ID"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox7)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox5)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox4)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox6)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox3)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox2)
        Me.Panel1.Controls.Add(Me.ITalk_GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(10, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1097, 772)
        Me.Panel1.TabIndex = 4
        '
        'ITalk_GroupBox7
        '
        Me.ITalk_GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox7.Controls.Add(Me.Label40)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Inventory_Audit_Log)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Inventory)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Management_Reports)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Dashboard)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label41)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label42)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label43)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label44)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Date_Range_Access)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Clients)
        Me.ITalk_GroupBox7.Controls.Add(Me.Reports)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Suppliers)
        Me.ITalk_GroupBox7.Controls.Add(Me.Rep_Expenses)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label35)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label36)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label37)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label38)
        Me.ITalk_GroupBox7.Location = New System.Drawing.Point(556, 574)
        Me.ITalk_GroupBox7.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox7.Name = "ITalk_GroupBox7"
        Me.ITalk_GroupBox7.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox7.Size = New System.Drawing.Size(524, 186)
        Me.ITalk_GroupBox7.TabIndex = 5
        Me.ITalk_GroupBox7.Text = "Reports"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(270, 158)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(119, 17)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Date Range Access"
        '
        'Rep_Inventory_Audit_Log
        '
        Me.Rep_Inventory_Audit_Log.Checked = False
        Me.Rep_Inventory_Audit_Log.Location = New System.Drawing.Point(433, 64)
        Me.Rep_Inventory_Audit_Log.Name = "Rep_Inventory_Audit_Log"
        Me.Rep_Inventory_Audit_Log.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Inventory_Audit_Log.TabIndex = 7
        '
        'Rep_Inventory
        '
        Me.Rep_Inventory.Checked = False
        Me.Rep_Inventory.Location = New System.Drawing.Point(433, 32)
        Me.Rep_Inventory.Name = "Rep_Inventory"
        Me.Rep_Inventory.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Inventory.TabIndex = 8
        '
        'Rep_Management_Reports
        '
        Me.Rep_Management_Reports.Checked = False
        Me.Rep_Management_Reports.Location = New System.Drawing.Point(433, 98)
        Me.Rep_Management_Reports.Name = "Rep_Management_Reports"
        Me.Rep_Management_Reports.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Management_Reports.TabIndex = 9
        '
        'Rep_Dashboard
        '
        Me.Rep_Dashboard.Checked = False
        Me.Rep_Dashboard.Location = New System.Drawing.Point(433, 128)
        Me.Rep_Dashboard.Name = "Rep_Dashboard"
        Me.Rep_Dashboard.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Dashboard.TabIndex = 10
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(270, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 17)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Inventory"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(270, 64)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(123, 17)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Inventory_Audit_Log"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(270, 98)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 17)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Management Reports"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(270, 129)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(73, 17)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Dashboard"
        '
        'Rep_Date_Range_Access
        '
        Me.Rep_Date_Range_Access.Checked = False
        Me.Rep_Date_Range_Access.Location = New System.Drawing.Point(433, 158)
        Me.Rep_Date_Range_Access.Name = "Rep_Date_Range_Access"
        Me.Rep_Date_Range_Access.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Date_Range_Access.TabIndex = 11
        '
        'Rep_Clients
        '
        Me.Rep_Clients.Checked = False
        Me.Rep_Clients.Location = New System.Drawing.Point(187, 64)
        Me.Rep_Clients.Name = "Rep_Clients"
        Me.Rep_Clients.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Clients.TabIndex = 1
        '
        'Reports
        '
        Me.Reports.Checked = False
        Me.Reports.Location = New System.Drawing.Point(187, 32)
        Me.Reports.Name = "Reports"
        Me.Reports.Size = New System.Drawing.Size(48, 20)
        Me.Reports.TabIndex = 1
        '
        'Rep_Suppliers
        '
        Me.Rep_Suppliers.Checked = False
        Me.Rep_Suppliers.Location = New System.Drawing.Point(187, 98)
        Me.Rep_Suppliers.Name = "Rep_Suppliers"
        Me.Rep_Suppliers.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Suppliers.TabIndex = 1
        '
        'Rep_Expenses
        '
        Me.Rep_Expenses.Checked = False
        Me.Rep_Expenses.Location = New System.Drawing.Point(187, 128)
        Me.Rep_Expenses.Name = "Rep_Expenses"
        Me.Rep_Expenses.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Expenses.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(24, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(91, 17)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Reports Menu"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(24, 64)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 17)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Clients"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(24, 98)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 17)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Suppliers"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(24, 129)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 17)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Expenses"
        '
        'ITalk_GroupBox5
        '
        Me.ITalk_GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox5.Controls.Add(Me.Daily_Management)
        Me.ITalk_GroupBox5.Controls.Add(Me.Label18)
        Me.ITalk_GroupBox5.Location = New System.Drawing.Point(16, 308)
        Me.ITalk_GroupBox5.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox5.Name = "ITalk_GroupBox5"
        Me.ITalk_GroupBox5.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox5.Size = New System.Drawing.Size(240, 106)
        Me.ITalk_GroupBox5.TabIndex = 4
        Me.ITalk_GroupBox5.Text = "Daily Management"
        '
        'Daily_Management
        '
        Me.Daily_Management.Checked = False
        Me.Daily_Management.Location = New System.Drawing.Point(160, 44)
        Me.Daily_Management.Name = "Daily_Management"
        Me.Daily_Management.Size = New System.Drawing.Size(48, 20)
        Me.Daily_Management.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(4, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(154, 17)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Daily Management Menu"
        '
        'ITalk_GroupBox4
        '
        Me.ITalk_GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox4.Controls.Add(Me.ACCT_Accounts_Menu)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label47)
        Me.ITalk_GroupBox4.Controls.Add(Me.ACCT_Warehouses)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label16)
        Me.ITalk_GroupBox4.Controls.Add(Me.ACCT_Bank_Accounts)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label15)
        Me.ITalk_GroupBox4.Location = New System.Drawing.Point(16, 425)
        Me.ITalk_GroupBox4.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox4.Name = "ITalk_GroupBox4"
        Me.ITalk_GroupBox4.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox4.Size = New System.Drawing.Size(240, 200)
        Me.ITalk_GroupBox4.TabIndex = 4
        Me.ITalk_GroupBox4.Text = "Accounts"
        '
        'ACCT_Accounts_Menu
        '
        Me.ACCT_Accounts_Menu.Checked = False
        Me.ACCT_Accounts_Menu.Location = New System.Drawing.Point(160, 41)
        Me.ACCT_Accounts_Menu.Name = "ACCT_Accounts_Menu"
        Me.ACCT_Accounts_Menu.Size = New System.Drawing.Size(48, 20)
        Me.ACCT_Accounts_Menu.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(17, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 17)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "Accounts Menu"
        '
        'ACCT_Warehouses
        '
        Me.ACCT_Warehouses.Checked = False
        Me.ACCT_Warehouses.Location = New System.Drawing.Point(160, 109)
        Me.ACCT_Warehouses.Name = "ACCT_Warehouses"
        Me.ACCT_Warehouses.Size = New System.Drawing.Size(48, 20)
        Me.ACCT_Warehouses.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(17, 112)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 17)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Warehouses"
        '
        'ACCT_Bank_Accounts
        '
        Me.ACCT_Bank_Accounts.Checked = False
        Me.ACCT_Bank_Accounts.Location = New System.Drawing.Point(160, 75)
        Me.ACCT_Bank_Accounts.Name = "ACCT_Bank_Accounts"
        Me.ACCT_Bank_Accounts.Size = New System.Drawing.Size(48, 20)
        Me.ACCT_Bank_Accounts.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(17, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 17)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Bank Accounts"
        '
        'ITalk_GroupBox6
        '
        Me.ITalk_GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_BackDated_Transaction)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label67)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Inventory_Update_Delete)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label66)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Accounts_Scan_Only)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label65)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Validation_Scan_Only)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label64)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Update_Limited_Fields)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label63)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Appraisal)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label57)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Website)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label56)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Gold_Purchase)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label55)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Remodel)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label53)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Repairs)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label52)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Production)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label48)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Quotation)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Inventory_Validation)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Consignment)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label31)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label34)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Supplier)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Payroll)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label17)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label30)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Sales)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label33)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label29)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label19)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label28)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label32)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Repair_Price_Update)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label20)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label27)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label21)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label26)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label22)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Adjustments)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label23)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label25)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Exceed_Allowed_Discount)
        Me.ITalk_GroupBox6.Controls.Add(Me.OP_Clients_PV)
        Me.ITalk_GroupBox6.Controls.Add(Me.Label24)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Clients)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Inventory_Reception)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Consignment_Actions)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Inventory_Transfer)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Expenses)
        Me.ITalk_GroupBox6.Controls.Add(Me.Operations)
        Me.ITalk_GroupBox6.Controls.Add(Me.Op_Inventory_Management)
        Me.ITalk_GroupBox6.Location = New System.Drawing.Point(556, 3)
        Me.ITalk_GroupBox6.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox6.Name = "ITalk_GroupBox6"
        Me.ITalk_GroupBox6.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox6.Size = New System.Drawing.Size(524, 552)
        Me.ITalk_GroupBox6.TabIndex = 3
        Me.ITalk_GroupBox6.Text = "Operations"
        '
        'OP_BackDated_Transaction
        '
        Me.OP_BackDated_Transaction.Checked = False
        Me.OP_BackDated_Transaction.Location = New System.Drawing.Point(433, 457)
        Me.OP_BackDated_Transaction.Name = "OP_BackDated_Transaction"
        Me.OP_BackDated_Transaction.Size = New System.Drawing.Size(48, 20)
        Me.OP_BackDated_Transaction.TabIndex = 23
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(270, 457)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(138, 17)
        Me.Label67.TabIndex = 22
        Me.Label67.Text = "Backdated Transaction"
        '
        'OP_Inventory_Update_Delete
        '
        Me.OP_Inventory_Update_Delete.Checked = False
        Me.OP_Inventory_Update_Delete.Location = New System.Drawing.Point(433, 422)
        Me.OP_Inventory_Update_Delete.Name = "OP_Inventory_Update_Delete"
        Me.OP_Inventory_Update_Delete.Size = New System.Drawing.Size(48, 20)
        Me.OP_Inventory_Update_Delete.TabIndex = 21
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(270, 422)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(158, 17)
        Me.Label66.TabIndex = 20
        Me.Label66.Text = "Inventory Update / Delete"
        '
        'OP_Accounts_Scan_Only
        '
        Me.OP_Accounts_Scan_Only.Checked = False
        Me.OP_Accounts_Scan_Only.Location = New System.Drawing.Point(186, 457)
        Me.OP_Accounts_Scan_Only.Name = "OP_Accounts_Scan_Only"
        Me.OP_Accounts_Scan_Only.Size = New System.Drawing.Size(48, 20)
        Me.OP_Accounts_Scan_Only.TabIndex = 19
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(23, 453)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(121, 17)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "Accounts Scan Only"
        '
        'OP_Validation_Scan_Only
        '
        Me.OP_Validation_Scan_Only.Checked = False
        Me.OP_Validation_Scan_Only.Location = New System.Drawing.Point(186, 421)
        Me.OP_Validation_Scan_Only.Name = "OP_Validation_Scan_Only"
        Me.OP_Validation_Scan_Only.Size = New System.Drawing.Size(48, 20)
        Me.OP_Validation_Scan_Only.TabIndex = 17
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(23, 421)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(144, 21)
        Me.Label64.TabIndex = 16
        Me.Label64.Text = "Validation Scan Only"
        '
        'OP_Update_Limited_Fields
        '
        Me.OP_Update_Limited_Fields.Checked = False
        Me.OP_Update_Limited_Fields.Location = New System.Drawing.Point(433, 387)
        Me.OP_Update_Limited_Fields.Name = "OP_Update_Limited_Fields"
        Me.OP_Update_Limited_Fields.Size = New System.Drawing.Size(48, 20)
        Me.OP_Update_Limited_Fields.TabIndex = 15
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(270, 387)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(134, 17)
        Me.Label63.TabIndex = 14
        Me.Label63.Text = "Update Limited Fields"
        '
        'OP_Appraisal
        '
        Me.OP_Appraisal.Checked = False
        Me.OP_Appraisal.Location = New System.Drawing.Point(187, 387)
        Me.OP_Appraisal.Name = "OP_Appraisal"
        Me.OP_Appraisal.Size = New System.Drawing.Size(48, 20)
        Me.OP_Appraisal.TabIndex = 13
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(24, 387)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(63, 17)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "Appraisal"
        '
        'OP_Website
        '
        Me.OP_Website.Checked = False
        Me.OP_Website.Location = New System.Drawing.Point(433, 356)
        Me.OP_Website.Name = "OP_Website"
        Me.OP_Website.Size = New System.Drawing.Size(48, 20)
        Me.OP_Website.TabIndex = 11
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(270, 356)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(101, 17)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "Website Control"
        '
        'OP_Gold_Purchase
        '
        Me.OP_Gold_Purchase.Checked = False
        Me.OP_Gold_Purchase.Location = New System.Drawing.Point(433, 325)
        Me.OP_Gold_Purchase.Name = "OP_Gold_Purchase"
        Me.OP_Gold_Purchase.Size = New System.Drawing.Size(48, 20)
        Me.OP_Gold_Purchase.TabIndex = 9
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(270, 325)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(92, 17)
        Me.Label55.TabIndex = 8
        Me.Label55.Text = "Gold Purchase"
        '
        'Op_Remodel
        '
        Me.Op_Remodel.Checked = False
        Me.Op_Remodel.Location = New System.Drawing.Point(187, 356)
        Me.Op_Remodel.Name = "Op_Remodel"
        Me.Op_Remodel.Size = New System.Drawing.Size(48, 20)
        Me.Op_Remodel.TabIndex = 7
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(24, 356)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(60, 17)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "Remodel"
        '
        'Op_Repairs
        '
        Me.Op_Repairs.Checked = False
        Me.Op_Repairs.Location = New System.Drawing.Point(187, 325)
        Me.Op_Repairs.Name = "Op_Repairs"
        Me.Op_Repairs.Size = New System.Drawing.Size(48, 20)
        Me.Op_Repairs.TabIndex = 5
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(24, 325)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(52, 17)
        Me.Label52.TabIndex = 4
        Me.Label52.Text = "Repairs"
        '
        'Op_Production
        '
        Me.Op_Production.Checked = False
        Me.Op_Production.Location = New System.Drawing.Point(433, 294)
        Me.Op_Production.Name = "Op_Production"
        Me.Op_Production.Size = New System.Drawing.Size(48, 20)
        Me.Op_Production.TabIndex = 3
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(270, 294)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(71, 17)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "Production"
        '
        'Op_Quotation
        '
        Me.Op_Quotation.Checked = False
        Me.Op_Quotation.Location = New System.Drawing.Point(433, 263)
        Me.Op_Quotation.Name = "Op_Quotation"
        Me.Op_Quotation.Size = New System.Drawing.Size(48, 20)
        Me.Op_Quotation.TabIndex = 1
        '
        'OP_Inventory_Validation
        '
        Me.OP_Inventory_Validation.Checked = False
        Me.OP_Inventory_Validation.Location = New System.Drawing.Point(433, 171)
        Me.OP_Inventory_Validation.Name = "OP_Inventory_Validation"
        Me.OP_Inventory_Validation.Size = New System.Drawing.Size(48, 20)
        Me.OP_Inventory_Validation.TabIndex = 1
        '
        'OP_Consignment
        '
        Me.OP_Consignment.Checked = False
        Me.OP_Consignment.Location = New System.Drawing.Point(187, 232)
        Me.OP_Consignment.Name = "OP_Consignment"
        Me.OP_Consignment.Size = New System.Drawing.Size(48, 20)
        Me.OP_Consignment.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(270, 171)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(122, 17)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Inventory Validation"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(270, 263)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 17)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Quotation"
        '
        'Op_Supplier
        '
        Me.Op_Supplier.Checked = False
        Me.Op_Supplier.Location = New System.Drawing.Point(433, 109)
        Me.Op_Supplier.Name = "Op_Supplier"
        Me.Op_Supplier.Size = New System.Drawing.Size(48, 20)
        Me.Op_Supplier.TabIndex = 1
        '
        'OP_Payroll
        '
        Me.OP_Payroll.Checked = False
        Me.OP_Payroll.Location = New System.Drawing.Point(433, 202)
        Me.OP_Payroll.Name = "OP_Payroll"
        Me.OP_Payroll.Size = New System.Drawing.Size(48, 20)
        Me.OP_Payroll.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(26, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Consignment"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(270, 140)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 17)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Adjustments"
        '
        'OP_Sales
        '
        Me.OP_Sales.Checked = False
        Me.OP_Sales.Location = New System.Drawing.Point(187, 171)
        Me.OP_Sales.Name = "OP_Sales"
        Me.OP_Sales.Size = New System.Drawing.Size(48, 20)
        Me.OP_Sales.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(270, 232)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(125, 17)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Repair Price Update"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(270, 109)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(143, 17)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Suppliers Management"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(26, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(153, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Exceed Allowed Discount"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(270, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 17)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Clients_PV"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(270, 202)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Payroll"
        '
        'OP_Repair_Price_Update
        '
        Me.OP_Repair_Price_Update.Checked = False
        Me.OP_Repair_Price_Update.Location = New System.Drawing.Point(433, 232)
        Me.OP_Repair_Price_Update.Name = "OP_Repair_Price_Update"
        Me.OP_Repair_Price_Update.Size = New System.Drawing.Size(48, 20)
        Me.OP_Repair_Price_Update.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(26, 171)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 17)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Sales"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(270, 47)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(46, 17)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Clients"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(26, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 17)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Inventory Reception"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(26, 294)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 17)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Expenses"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(26, 109)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 17)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Inventory Transfer"
        '
        'OP_Adjustments
        '
        Me.OP_Adjustments.Checked = False
        Me.OP_Adjustments.Location = New System.Drawing.Point(433, 140)
        Me.OP_Adjustments.Name = "OP_Adjustments"
        Me.OP_Adjustments.Size = New System.Drawing.Size(48, 20)
        Me.OP_Adjustments.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(26, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(142, 17)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Inventory Management"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(26, 263)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 17)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Consignment Actions"
        '
        'OP_Exceed_Allowed_Discount
        '
        Me.OP_Exceed_Allowed_Discount.Checked = False
        Me.OP_Exceed_Allowed_Discount.Location = New System.Drawing.Point(187, 202)
        Me.OP_Exceed_Allowed_Discount.Name = "OP_Exceed_Allowed_Discount"
        Me.OP_Exceed_Allowed_Discount.Size = New System.Drawing.Size(48, 20)
        Me.OP_Exceed_Allowed_Discount.TabIndex = 1
        '
        'OP_Clients_PV
        '
        Me.OP_Clients_PV.Checked = False
        Me.OP_Clients_PV.Location = New System.Drawing.Point(433, 78)
        Me.OP_Clients_PV.Name = "OP_Clients_PV"
        Me.OP_Clients_PV.Size = New System.Drawing.Size(48, 20)
        Me.OP_Clients_PV.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(26, 47)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(110, 17)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Operations Menu"
        '
        'Op_Clients
        '
        Me.Op_Clients.Checked = False
        Me.Op_Clients.Location = New System.Drawing.Point(433, 47)
        Me.Op_Clients.Name = "Op_Clients"
        Me.Op_Clients.Size = New System.Drawing.Size(48, 20)
        Me.Op_Clients.TabIndex = 1
        '
        'Op_Inventory_Reception
        '
        Me.Op_Inventory_Reception.Checked = False
        Me.Op_Inventory_Reception.Location = New System.Drawing.Point(187, 140)
        Me.Op_Inventory_Reception.Name = "Op_Inventory_Reception"
        Me.Op_Inventory_Reception.Size = New System.Drawing.Size(48, 20)
        Me.Op_Inventory_Reception.TabIndex = 1
        '
        'Op_Consignment_Actions
        '
        Me.Op_Consignment_Actions.Checked = False
        Me.Op_Consignment_Actions.Location = New System.Drawing.Point(187, 263)
        Me.Op_Consignment_Actions.Name = "Op_Consignment_Actions"
        Me.Op_Consignment_Actions.Size = New System.Drawing.Size(48, 20)
        Me.Op_Consignment_Actions.TabIndex = 1
        '
        'Op_Inventory_Transfer
        '
        Me.Op_Inventory_Transfer.Checked = False
        Me.Op_Inventory_Transfer.Location = New System.Drawing.Point(187, 109)
        Me.Op_Inventory_Transfer.Name = "Op_Inventory_Transfer"
        Me.Op_Inventory_Transfer.Size = New System.Drawing.Size(48, 20)
        Me.Op_Inventory_Transfer.TabIndex = 1
        '
        'Op_Expenses
        '
        Me.Op_Expenses.Checked = False
        Me.Op_Expenses.Location = New System.Drawing.Point(187, 294)
        Me.Op_Expenses.Name = "Op_Expenses"
        Me.Op_Expenses.Size = New System.Drawing.Size(48, 20)
        Me.Op_Expenses.TabIndex = 1
        '
        'Operations
        '
        Me.Operations.Checked = False
        Me.Operations.Location = New System.Drawing.Point(187, 47)
        Me.Operations.Name = "Operations"
        Me.Operations.Size = New System.Drawing.Size(48, 20)
        Me.Operations.TabIndex = 1
        '
        'Op_Inventory_Management
        '
        Me.Op_Inventory_Management.Checked = False
        Me.Op_Inventory_Management.Location = New System.Drawing.Point(187, 78)
        Me.Op_Inventory_Management.Name = "Op_Inventory_Management"
        Me.Op_Inventory_Management.Size = New System.Drawing.Size(48, 20)
        Me.Op_Inventory_Management.TabIndex = 1
        '
        'ITalk_GroupBox3
        '
        Me.ITalk_GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox3.Controls.Add(Me.Label69)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Client_360)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label68)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Search_All_Warehouses)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label58)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Cash_RV_PV)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label54)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Check_Status_Main_Screen)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label51)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label50)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Override_Gold_Weight_Validation)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label49)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Block_Sales_Under_Cost)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label46)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Switch_Counters)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label45)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Print_Catalog)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_SMS)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label14)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Bulk_Features)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label13)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label12)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label10)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label9)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label8)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Software_Update)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label7)
        Me.ITalk_GroupBox3.Controls.Add(Me.Label39)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Show_Cost_Price)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Adjustment_Flag)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_User_Maintenance)
        Me.ITalk_GroupBox3.Controls.Add(Me.Gen_Update_Warehouse)
        Me.ITalk_GroupBox3.Controls.Add(Me.Rep_Funds)
        Me.ITalk_GroupBox3.Location = New System.Drawing.Point(285, 100)
        Me.ITalk_GroupBox3.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox3.Name = "ITalk_GroupBox3"
        Me.ITalk_GroupBox3.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox3.Size = New System.Drawing.Size(240, 592)
        Me.ITalk_GroupBox3.TabIndex = 3
        Me.ITalk_GroupBox3.Text = "Generic Functions"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(24, 112)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(140, 17)
        Me.Label68.TabIndex = 15
        Me.Label68.Text = "Search All Warehouses"
        '
        'Gen_Search_All_Warehouses
        '
        Me.Gen_Search_All_Warehouses.Checked = False
        Me.Gen_Search_All_Warehouses.Location = New System.Drawing.Point(170, 110)
        Me.Gen_Search_All_Warehouses.Name = "Gen_Search_All_Warehouses"
        Me.Gen_Search_All_Warehouses.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Search_All_Warehouses.TabIndex = 16
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(24, 531)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(123, 22)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "CASH && RV PV"
        '
        'Gen_Cash_RV_PV
        '
        Me.Gen_Cash_RV_PV.Checked = False
        Me.Gen_Cash_RV_PV.Location = New System.Drawing.Point(170, 531)
        Me.Gen_Cash_RV_PV.Name = "Gen_Cash_RV_PV"
        Me.Gen_Cash_RV_PV.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Cash_RV_PV.TabIndex = 14
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(24, 477)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(123, 43)
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "Check Status On Main Screen"
        '
        'Gen_Check_Status_Main_Screen
        '
        Me.Gen_Check_Status_Main_Screen.Checked = False
        Me.Gen_Check_Status_Main_Screen.Location = New System.Drawing.Point(170, 486)
        Me.Gen_Check_Status_Main_Screen.Name = "Gen_Check_Status_Main_Screen"
        Me.Gen_Check_Status_Main_Screen.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Check_Status_Main_Screen.TabIndex = 12
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(24, 443)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(109, 17)
        Me.Label51.TabIndex = 10
        Me.Label51.Text = "Weight Validation"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(24, 424)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(129, 17)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "Sales Override Gold "
        '
        'Gen_Override_Gold_Weight_Validation
        '
        Me.Gen_Override_Gold_Weight_Validation.Checked = False
        Me.Gen_Override_Gold_Weight_Validation.Location = New System.Drawing.Point(170, 437)
        Me.Gen_Override_Gold_Weight_Validation.Name = "Gen_Override_Gold_Weight_Validation"
        Me.Gen_Override_Gold_Weight_Validation.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Override_Gold_Weight_Validation.TabIndex = 9
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(24, 392)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(142, 17)
        Me.Label49.TabIndex = 6
        Me.Label49.Text = "Block Sales Under Cost"
        '
        'Gen_Block_Sales_Under_Cost
        '
        Me.Gen_Block_Sales_Under_Cost.Checked = False
        Me.Gen_Block_Sales_Under_Cost.Location = New System.Drawing.Point(170, 392)
        Me.Gen_Block_Sales_Under_Cost.Name = "Gen_Block_Sales_Under_Cost"
        Me.Gen_Block_Sales_Under_Cost.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Block_Sales_Under_Cost.TabIndex = 7
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(24, 358)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 17)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "Switch Counters"
        '
        'Gen_Switch_Counters
        '
        Me.Gen_Switch_Counters.Checked = False
        Me.Gen_Switch_Counters.Location = New System.Drawing.Point(170, 358)
        Me.Gen_Switch_Counters.Name = "Gen_Switch_Counters"
        Me.Gen_Switch_Counters.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Switch_Counters.TabIndex = 5
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(24, 327)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, 17)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Print Inventory Catalog"
        '
        'Gen_Print_Catalog
        '
        Me.Gen_Print_Catalog.Checked = False
        Me.Gen_Print_Catalog.Location = New System.Drawing.Point(170, 327)
        Me.Gen_Print_Catalog.Name = "Gen_Print_Catalog"
        Me.Gen_Print_Catalog.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Print_Catalog.TabIndex = 3
        '
        'Gen_SMS
        '
        Me.Gen_SMS.Checked = False
        Me.Gen_SMS.Location = New System.Drawing.Point(170, 262)
        Me.Gen_SMS.Name = "Gen_SMS"
        Me.Gen_SMS.Size = New System.Drawing.Size(48, 20)
        Me.Gen_SMS.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 262)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 17)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "SMS"
        '
        'Gen_Bulk_Features
        '
        Me.Gen_Bulk_Features.Checked = False
        Me.Gen_Bulk_Features.Location = New System.Drawing.Point(170, 204)
        Me.Gen_Bulk_Features.Name = "Gen_Bulk_Features"
        Me.Gen_Bulk_Features.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Bulk_Features.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(24, 235)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 17)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Software Update"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(24, 207)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 17)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Bulk Features"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Show Cost Price"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 147)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Adjustment Flag"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Update Warehouse"
        '
        'Gen_Software_Update
        '
        Me.Gen_Software_Update.Checked = False
        Me.Gen_Software_Update.Location = New System.Drawing.Point(170, 232)
        Me.Gen_Software_Update.Name = "Gen_Software_Update"
        Me.Gen_Software_Update.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Software_Update.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(113, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "User Maintenance"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(24, 295)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 17)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Funds"
        '
        'Gen_Show_Cost_Price
        '
        Me.Gen_Show_Cost_Price.Checked = False
        Me.Gen_Show_Cost_Price.Location = New System.Drawing.Point(170, 174)
        Me.Gen_Show_Cost_Price.Name = "Gen_Show_Cost_Price"
        Me.Gen_Show_Cost_Price.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Show_Cost_Price.TabIndex = 1
        '
        'Gen_Adjustment_Flag
        '
        Me.Gen_Adjustment_Flag.Checked = False
        Me.Gen_Adjustment_Flag.Location = New System.Drawing.Point(170, 144)
        Me.Gen_Adjustment_Flag.Name = "Gen_Adjustment_Flag"
        Me.Gen_Adjustment_Flag.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Adjustment_Flag.TabIndex = 1
        '
        'Gen_User_Maintenance
        '
        Me.Gen_User_Maintenance.Checked = False
        Me.Gen_User_Maintenance.Location = New System.Drawing.Point(170, 44)
        Me.Gen_User_Maintenance.Name = "Gen_User_Maintenance"
        Me.Gen_User_Maintenance.Size = New System.Drawing.Size(48, 20)
        Me.Gen_User_Maintenance.TabIndex = 1
        '
        'Gen_Update_Warehouse
        '
        Me.Gen_Update_Warehouse.Checked = False
        Me.Gen_Update_Warehouse.Location = New System.Drawing.Point(170, 76)
        Me.Gen_Update_Warehouse.Name = "Gen_Update_Warehouse"
        Me.Gen_Update_Warehouse.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Update_Warehouse.TabIndex = 1
        '
        'Rep_Funds
        '
        Me.Rep_Funds.Checked = False
        Me.Rep_Funds.Location = New System.Drawing.Point(170, 295)
        Me.Rep_Funds.Name = "Rep_Funds"
        Me.Rep_Funds.Size = New System.Drawing.Size(48, 20)
        Me.Rep_Funds.TabIndex = 1
        '
        'ITalk_GroupBox2
        '
        Me.ITalk_GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox2.Controls.Add(Me.Setup)
        Me.ITalk_GroupBox2.Controls.Add(Me.Label11)
        Me.ITalk_GroupBox2.Location = New System.Drawing.Point(285, 3)
        Me.ITalk_GroupBox2.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox2.Name = "ITalk_GroupBox2"
        Me.ITalk_GroupBox2.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox2.Size = New System.Drawing.Size(240, 94)
        Me.ITalk_GroupBox2.TabIndex = 2
        Me.ITalk_GroupBox2.Text = "Set Up"
        '
        'Setup
        '
        Me.Setup.Checked = False
        Me.Setup.Location = New System.Drawing.Point(160, 44)
        Me.Setup.Name = "Setup"
        Me.Setup.Size = New System.Drawing.Size(48, 20)
        Me.Setup.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Setup Menu"
        '
        'ITalk_GroupBox1
        '
        Me.ITalk_GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Funds_Report)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Repairs_Report)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label61)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label62)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Gold_Purchase_Report)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Sales_Report)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label59)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label60)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Exchange_Rates)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Inventory_Reprint)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Inventory_Report)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools_Inventory_Reception)
        Me.ITalk_GroupBox1.Controls.Add(Me.Tools)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label6)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label5)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label4)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label3)
        Me.ITalk_GroupBox1.Controls.Add(Me.Label2)
        Me.ITalk_GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox1.Location = New System.Drawing.Point(16, 3)
        Me.ITalk_GroupBox1.MinimumSize = New System.Drawing.Size(136, 50)
        Me.ITalk_GroupBox1.Name = "ITalk_GroupBox1"
        Me.ITalk_GroupBox1.Padding = New System.Windows.Forms.Padding(5, 28, 5, 5)
        Me.ITalk_GroupBox1.Size = New System.Drawing.Size(240, 298)
        Me.ITalk_GroupBox1.TabIndex = 0
        Me.ITalk_GroupBox1.Text = "Tools"
        '
        'Tools_Funds_Report
        '
        Me.Tools_Funds_Report.Checked = False
        Me.Tools_Funds_Report.Location = New System.Drawing.Point(167, 210)
        Me.Tools_Funds_Report.Name = "Tools_Funds_Report"
        Me.Tools_Funds_Report.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Funds_Report.TabIndex = 8
        '
        'Tools_Repairs_Report
        '
        Me.Tools_Repairs_Report.Checked = False
        Me.Tools_Repairs_Report.Location = New System.Drawing.Point(167, 180)
        Me.Tools_Repairs_Report.Name = "Tools_Repairs_Report"
        Me.Tools_Repairs_Report.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Repairs_Report.TabIndex = 9
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(11, 213)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 17)
        Me.Label61.TabIndex = 6
        Me.Label61.Text = "Funds Statement Report"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(11, 183)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(96, 17)
        Me.Label62.TabIndex = 7
        Me.Label62.Text = "Repairs Report"
        '
        'Tools_Gold_Purchase_Report
        '
        Me.Tools_Gold_Purchase_Report.Checked = False
        Me.Tools_Gold_Purchase_Report.Location = New System.Drawing.Point(167, 152)
        Me.Tools_Gold_Purchase_Report.Name = "Tools_Gold_Purchase_Report"
        Me.Tools_Gold_Purchase_Report.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Gold_Purchase_Report.TabIndex = 4
        '
        'Tools_Sales_Report
        '
        Me.Tools_Sales_Report.Checked = False
        Me.Tools_Sales_Report.Location = New System.Drawing.Point(167, 122)
        Me.Tools_Sales_Report.Name = "Tools_Sales_Report"
        Me.Tools_Sales_Report.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Sales_Report.TabIndex = 5
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(11, 155)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(136, 17)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "Gold Purchase Report"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(11, 122)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(82, 17)
        Me.Label60.TabIndex = 3
        Me.Label60.Text = "Sales Report"
        '
        'Tools_Exchange_Rates
        '
        Me.Tools_Exchange_Rates.Checked = False
        Me.Tools_Exchange_Rates.Location = New System.Drawing.Point(167, 271)
        Me.Tools_Exchange_Rates.Name = "Tools_Exchange_Rates"
        Me.Tools_Exchange_Rates.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Exchange_Rates.TabIndex = 1
        '
        'Tools_Inventory_Reprint
        '
        Me.Tools_Inventory_Reprint.Checked = False
        Me.Tools_Inventory_Reprint.Location = New System.Drawing.Point(167, 240)
        Me.Tools_Inventory_Reprint.Name = "Tools_Inventory_Reprint"
        Me.Tools_Inventory_Reprint.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Inventory_Reprint.TabIndex = 1
        '
        'Tools_Inventory_Report
        '
        Me.Tools_Inventory_Report.Checked = False
        Me.Tools_Inventory_Report.Location = New System.Drawing.Point(167, 87)
        Me.Tools_Inventory_Report.Name = "Tools_Inventory_Report"
        Me.Tools_Inventory_Report.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Inventory_Report.TabIndex = 1
        '
        'Tools_Inventory_Reception
        '
        Me.Tools_Inventory_Reception.Checked = False
        Me.Tools_Inventory_Reception.Location = New System.Drawing.Point(167, 55)
        Me.Tools_Inventory_Reception.Name = "Tools_Inventory_Reception"
        Me.Tools_Inventory_Reception.Size = New System.Drawing.Size(48, 20)
        Me.Tools_Inventory_Reception.TabIndex = 1
        '
        'Tools
        '
        Me.Tools.Checked = False
        Me.Tools.Location = New System.Drawing.Point(167, 25)
        Me.Tools.Name = "Tools"
        Me.Tools.Size = New System.Drawing.Size(48, 20)
        Me.Tools.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 274)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Exchange Rates"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Inventory Reprint"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Inventory Report"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Inventory Reception"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Tool menu"
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.B_Save.Image = Nothing
        Me.B_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Save.Location = New System.Drawing.Point(714, 42)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(209, 39)
        Me.B_Save.TabIndex = 6
        Me.B_Save.Text = "Save or Update"
        Me.B_Save.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'B_New
        '
        Me.B_New.BackColor = System.Drawing.Color.Gray
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Image = Nothing
        Me.B_New.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_New.Location = New System.Drawing.Point(96, 52)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(145, 29)
        Me.B_New.TabIndex = 8
        Me.B_New.Text = "Create New Profile"
        Me.B_New.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Image = Nothing
        Me.B_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.B_Delete.Location = New System.Drawing.Point(254, 52)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(145, 29)
        Me.B_Delete.TabIndex = 7
        Me.B_Delete.Text = "Delete Profile"
        Me.B_Delete.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(24, 564)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(123, 22)
        Me.Label69.TabIndex = 17
        Me.Label69.Text = "Client 360"
        '
        'Gen_Client_360
        '
        Me.Gen_Client_360.Checked = False
        Me.Gen_Client_360.Location = New System.Drawing.Point(170, 564)
        Me.Gen_Client_360.Name = "Gen_Client_360"
        Me.Gen_Client_360.Size = New System.Drawing.Size(48, 20)
        Me.Gen_Client_360.TabIndex = 18
        '
        'Frm_Setup_Profile_Access_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.B_New)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Profile_Name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Profile_Access_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profile Access Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.ITalk_GroupBox7.ResumeLayout(False)
        Me.ITalk_GroupBox7.PerformLayout()
        Me.ITalk_GroupBox5.ResumeLayout(False)
        Me.ITalk_GroupBox5.PerformLayout()
        Me.ITalk_GroupBox4.ResumeLayout(False)
        Me.ITalk_GroupBox4.PerformLayout()
        Me.ITalk_GroupBox6.ResumeLayout(False)
        Me.ITalk_GroupBox6.PerformLayout()
        Me.ITalk_GroupBox3.ResumeLayout(False)
        Me.ITalk_GroupBox3.PerformLayout()
        Me.ITalk_GroupBox2.ResumeLayout(False)
        Me.ITalk_GroupBox2.PerformLayout()
        Me.ITalk_GroupBox1.ResumeLayout(False)
        Me.ITalk_GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
