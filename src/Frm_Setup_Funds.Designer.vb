Partial Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Funds))
        Me.TC_Funds = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.BP_Refresh_Warehouse_Funds = New System.Windows.Forms.Button()
        Me.GP_Warehouses = New System.Windows.Forms.GroupBox()
        Me.DG_Warehouses = New System.Windows.Forms.DataGridView()
        Me.B_Warehouse_Fund_Adjustment = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.B_Safe_Balance_Adjustment = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Cashier_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.L_Main_Cashier = New System.Windows.Forms.Label()
        Me.T_Cashier_Balance_USD = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.L_Secondary_Safe = New System.Windows.Forms.Label()
        Me.T_Safe_Secondary_Balance = New System.Windows.Forms.TextBox()
        Me.L_Main_Fund = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_Main = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_22K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Safe_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.T_Safe_Gold_Balance_24K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_14K = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_21K = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_18K = New System.Windows.Forms.TextBox()
        Me.L_Main_Safe = New System.Windows.Forms.Label()
        Me.T_Safe_Usd_Balance = New System.Windows.Forms.TextBox()
        Me.TP_Transfers = New System.Windows.Forms.TabPage()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.P_Warehouse_Transfers = New System.Windows.Forms.Panel()
        Me.CB_Warehouse_To = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_Warehouse_From = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RB_Transfer_Cheques_Warehouses = New System.Windows.Forms.RadioButton()
        Me.RB_Transfer_Money_Warehouses = New System.Windows.Forms.RadioButton()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.RB_Cashier_Safe_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Safe_Cashier_Cheque = New System.Windows.Forms.RadioButton()
        Me.T_Notes_Transfer = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.RB_Cashier_Safe_USD = New System.Windows.Forms.RadioButton()
        Me.RB_Safe_Cashier_USD = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.TP_Adjustment = New System.Windows.Forms.TabPage()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RB_CR_Secondary = New System.Windows.Forms.RadioButton()
        Me.RB_CR_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_DR_Secondary = New System.Windows.Forms.RadioButton()
        Me.RB_DR_Gold = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.P_Warehouse = New System.Windows.Forms.Panel()
        Me.L_Current_Balance_Cheques = New System.Windows.Forms.Label()
        Me.L_Current_Balance_USd = New System.Windows.Forms.Label()
        Me.CB_warehouse = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.RB_Warehouse_Fund = New System.Windows.Forms.RadioButton()
        Me.RB_Main_Fund = New System.Windows.Forms.RadioButton()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.RB_CR_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_DR_Cheque = New System.Windows.Forms.RadioButton()
        Me.T_Notes_Adjustment = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RB_CR_USD = New System.Windows.Forms.RadioButton()
        Me.RB_DR_USD = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Adjustment_Amount = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TP_Cheques_Bank = New System.Windows.Forms.TabPage()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Bank2 = New System.Windows.Forms.ComboBox()
        Me.B_Transfer_Bank_Shop = New System.Windows.Forms.Button()
        Me.CB_warehouse_Banks = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse_Bank = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.T_CA_Transfer_Notes = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_CA_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.RB_CA_Cashier = New System.Windows.Forms.RadioButton()
        Me.RB_CA_Safe = New System.Windows.Forms.RadioButton()
        Me.T_CA_Cashier_Balance = New System.Windows.Forms.TextBox()
        Me.T_CA_Safe_Balance = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Account = New System.Windows.Forms.ComboBox()
        Me.TP_Gold_Stock_Update = New System.Windows.Forms.TabPage()
        Me.CB_Warehouse_Transfer = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse_Transfer = New System.Windows.Forms.Label()
        Me.B_Transfer_24_995 = New System.Windows.Forms.Button()
        Me.B_Transfer_22_995 = New System.Windows.Forms.Button()
        Me.B_Transfer_21_995 = New System.Windows.Forms.Button()
        Me.B_Transfer_18_995 = New System.Windows.Forms.Button()
        Me.B_Transfer_995_Stock = New System.Windows.Forms.Button()
        Me.B_Transfer_24_Stock = New System.Windows.Forms.Button()
        Me.B_Transfer_22_Stock = New System.Windows.Forms.Button()
        Me.B_Transfer_21_Stock = New System.Windows.Forms.Button()
        Me.B_Transfer_14_Stock = New System.Windows.Forms.Button()
        Me.B_Transfer_18_Stock = New System.Windows.Forms.Button()
        Me.L_Transfer_995 = New System.Windows.Forms.Label()
        Me.T_TR_995 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_TR_22 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_TR_24 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_TR_14 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_TR_21 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_TR_18 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.L_Gold_995_Balance = New System.Windows.Forms.Label()
        Me.T_SU_995 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_SU_22 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_SU_24 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_SU_14 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_SU_21 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_SU_18 = New System.Windows.Forms.TextBox()
        Me.TP_Funds_Transfers = New System.Windows.Forms.TabPage()
        Me.RB_TF_18 = New System.Windows.Forms.RadioButton()
        Me.RB_TF_995 = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_TF_Safe_Gold_Balance_18K = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_TF_Transfer_Amount_18K = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.T_TF_Supplier2_Filter = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_TF_Supplier1_Filter = New System.Windows.Forms.TextBox()
        Me.T_TF_Transfer_Notes = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.L_Transfer_Amount_995 = New System.Windows.Forms.Label()
        Me.T_TF_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.B_TF_Safe_Supp1 = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_TF_Supplier2 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_TF_Supplier1 = New System.Windows.Forms.ComboBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_TF_Safe_Gold_Balance_995 = New System.Windows.Forms.TextBox()
        Me.TP_Warehouse_Funds_Adjustment = New System.Windows.Forms.TabPage()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.RB_WF_Secondary = New System.Windows.Forms.RadioButton()
        Me.RB_WF_Main = New System.Windows.Forms.RadioButton()
        Me.T_WF_Updated_Amount = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.B_WF_Deduct = New System.Windows.Forms.Button()
        Me.B_WF_Add = New System.Windows.Forms.Button()
        Me.T_WF_WAREHOUSE = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_WF_Remarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_WF_Balance_Secondary = New System.Windows.Forms.TextBox()
        Me.L_WF_SECONDARY = New System.Windows.Forms.Label()
        Me.T_WF_Balance_Main = New System.Windows.Forms.TextBox()
        Me.L_WF_MAIN = New System.Windows.Forms.Label()
        Me.DG_WF = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_TR_Purity_A = New System.Windows.Forms.TextBox()
        Me.T_TR_Purity_B = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TC_Funds.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        Me.GP_Warehouses.SuspendLayout()
        CType(Me.DG_Warehouses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TP_Transfers.SuspendLayout()
        Me.P_Warehouse_Transfers.SuspendLayout()
        Me.TP_Adjustment.SuspendLayout()
        Me.P_Warehouse.SuspendLayout()
        Me.TP_Cheques_Bank.SuspendLayout()
        Me.TP_Gold_Stock_Update.SuspendLayout()
        Me.TP_Funds_Transfers.SuspendLayout()
        Me.TP_Warehouse_Funds_Adjustment.SuspendLayout()
        CType(Me.DG_WF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Funds
        '
        Me.TC_Funds.Controls.Add(Me.TP_Summary)
        Me.TC_Funds.Controls.Add(Me.TP_Transfers)
        Me.TC_Funds.Controls.Add(Me.TP_Adjustment)
        Me.TC_Funds.Controls.Add(Me.TP_Cheques_Bank)
        Me.TC_Funds.Controls.Add(Me.TP_Gold_Stock_Update)
        Me.TC_Funds.Controls.Add(Me.TP_Funds_Transfers)
        Me.TC_Funds.Controls.Add(Me.TP_Warehouse_Funds_Adjustment)
        Me.TC_Funds.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TC_Funds.Location = New System.Drawing.Point(-1, -1)
        Me.TC_Funds.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TC_Funds.Name = "TC_Funds"
        Me.TC_Funds.SelectedIndex = 0
        Me.TC_Funds.Size = New System.Drawing.Size(1527, 864)
        Me.TC_Funds.TabIndex = 1
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.BP_Refresh_Warehouse_Funds)
        Me.TP_Summary.Controls.Add(Me.GP_Warehouses)
        Me.TP_Summary.Controls.Add(Me.B_Warehouse_Fund_Adjustment)
        Me.TP_Summary.Controls.Add(Me.Button18)
        Me.TP_Summary.Controls.Add(Me.Button1)
        Me.TP_Summary.Controls.Add(Me.Button5)
        Me.TP_Summary.Controls.Add(Me.Button8)
        Me.TP_Summary.Controls.Add(Me.Button6)
        Me.TP_Summary.Controls.Add(Me.B_Safe_Balance_Adjustment)
        Me.TP_Summary.Controls.Add(Me.Button2)
        Me.TP_Summary.Controls.Add(Me.GroupBox2)
        Me.TP_Summary.Controls.Add(Me.GroupBox1)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 29)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Summary.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Funds Summary"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'BP_Refresh_Warehouse_Funds
        '
        Me.BP_Refresh_Warehouse_Funds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh_Warehouse_Funds.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh_Warehouse_Funds.FlatAppearance.BorderSize = 0
        Me.BP_Refresh_Warehouse_Funds.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh_Warehouse_Funds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh_Warehouse_Funds.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh_Warehouse_Funds.Location = New System.Drawing.Point(38, 422)
        Me.BP_Refresh_Warehouse_Funds.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.BP_Refresh_Warehouse_Funds.Name = "BP_Refresh_Warehouse_Funds"
        Me.BP_Refresh_Warehouse_Funds.Size = New System.Drawing.Size(63, 51)
        Me.BP_Refresh_Warehouse_Funds.TabIndex = 18778
        Me.BP_Refresh_Warehouse_Funds.UseVisualStyleBackColor = True
        '
        'GP_Warehouses
        '
        Me.GP_Warehouses.Controls.Add(Me.DG_Warehouses)
        Me.GP_Warehouses.Location = New System.Drawing.Point(38, 30)
        Me.GP_Warehouses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GP_Warehouses.Name = "GP_Warehouses"
        Me.GP_Warehouses.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GP_Warehouses.Size = New System.Drawing.Size(711, 384)
        Me.GP_Warehouses.TabIndex = 1846
        Me.GP_Warehouses.TabStop = False
        Me.GP_Warehouses.Text = "WAREHOUSES / BRANCHES"
        '
        'DG_Warehouses
        '
        Me.DG_Warehouses.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Warehouses.BackgroundColor = System.Drawing.Color.White
        Me.DG_Warehouses.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Warehouses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Warehouses.DefaultCellStyle = DataGridViewCellStyle19
        Me.DG_Warehouses.Location = New System.Drawing.Point(7, 25)
        Me.DG_Warehouses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Warehouses.Name = "DG_Warehouses"
        Me.DG_Warehouses.RowHeadersVisible = False
        Me.DG_Warehouses.RowHeadersWidth = 57
        Me.DG_Warehouses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Warehouses.Size = New System.Drawing.Size(686, 332)
        Me.DG_Warehouses.TabIndex = 180
        '
        'B_Warehouse_Fund_Adjustment
        '
        Me.B_Warehouse_Fund_Adjustment.BackColor = System.Drawing.Color.Gray
        Me.B_Warehouse_Fund_Adjustment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Warehouse_Fund_Adjustment.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Warehouse_Fund_Adjustment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Warehouse_Fund_Adjustment.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Warehouse_Fund_Adjustment.ForeColor = System.Drawing.Color.White
        Me.B_Warehouse_Fund_Adjustment.Location = New System.Drawing.Point(1184, 608)
        Me.B_Warehouse_Fund_Adjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Warehouse_Fund_Adjustment.Name = "B_Warehouse_Fund_Adjustment"
        Me.B_Warehouse_Fund_Adjustment.Size = New System.Drawing.Size(313, 84)
        Me.B_Warehouse_Fund_Adjustment.TabIndex = 18779
        Me.B_Warehouse_Fund_Adjustment.Text = "WAREHOUSE FUNDS  ADJUSTMENTS"
        Me.B_Warehouse_Fund_Adjustment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Warehouse_Fund_Adjustment.UseCompatibleTextRendering = True
        Me.B_Warehouse_Fund_Adjustment.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gray
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(773, 608)
        Me.Button18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(313, 84)
        Me.Button18.TabIndex = 2031
        Me.Button18.Text = "FUND TRANSFERS"
        Me.Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button18.UseCompatibleTextRendering = True
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1295, 93)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(202, 84)
        Me.Button1.TabIndex = 2028
        Me.Button1.Text = "GOLD STOCK UPDATE"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1184, 739)
        Me.Button5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(313, 84)
        Me.Button5.TabIndex = 2025
        Me.Button5.Text = "CLOSE"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(773, 499)
        Me.Button8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(313, 84)
        Me.Button8.TabIndex = 1898
        Me.Button8.Text = "TRANSFER CASH TO BANK"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseCompatibleTextRendering = True
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(773, 303)
        Me.Button6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(313, 84)
        Me.Button6.TabIndex = 1896
        Me.Button6.Text = "TRANSFER CHEQUES TO BANK"
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UseCompatibleTextRendering = True
        Me.Button6.UseVisualStyleBackColor = True
        '
        'B_Safe_Balance_Adjustment
        '
        Me.B_Safe_Balance_Adjustment.BackColor = System.Drawing.Color.Gray
        Me.B_Safe_Balance_Adjustment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Safe_Balance_Adjustment.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Safe_Balance_Adjustment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Safe_Balance_Adjustment.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Safe_Balance_Adjustment.ForeColor = System.Drawing.Color.White
        Me.B_Safe_Balance_Adjustment.Location = New System.Drawing.Point(1184, 499)
        Me.B_Safe_Balance_Adjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Safe_Balance_Adjustment.Name = "B_Safe_Balance_Adjustment"
        Me.B_Safe_Balance_Adjustment.Size = New System.Drawing.Size(313, 84)
        Me.B_Safe_Balance_Adjustment.TabIndex = 1894
        Me.B_Safe_Balance_Adjustment.Text = "SAFE BALANCE ADJUSTMENTS"
        Me.B_Safe_Balance_Adjustment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Safe_Balance_Adjustment.UseCompatibleTextRendering = True
        Me.B_Safe_Balance_Adjustment.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1184, 303)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(313, 84)
        Me.Button2.TabIndex = 1892
        Me.Button2.Text = "TRANSFER BETWEEN ACCOUNTS"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_Cashier_Cheque_Balance)
        Me.GroupBox2.Controls.Add(Me.L_Main_Cashier)
        Me.GroupBox2.Controls.Add(Me.T_Cashier_Balance_USD)
        Me.GroupBox2.Location = New System.Drawing.Point(38, 226)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(369, 118)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CASHIER"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(17, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 20)
        Me.Label14.TabIndex = 1845
        Me.Label14.Text = "Cheque Balance"
        '
        'T_Cashier_Cheque_Balance
        '
        Me.T_Cashier_Cheque_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cashier_Cheque_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cashier_Cheque_Balance.Enabled = False
        Me.T_Cashier_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Cheque_Balance.Location = New System.Drawing.Point(180, 77)
        Me.T_Cashier_Cheque_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cashier_Cheque_Balance.Name = "T_Cashier_Cheque_Balance"
        Me.T_Cashier_Cheque_Balance.Size = New System.Drawing.Size(151, 26)
        Me.T_Cashier_Cheque_Balance.TabIndex = 1844
        '
        'L_Main_Cashier
        '
        Me.L_Main_Cashier.AutoSize = True
        Me.L_Main_Cashier.Enabled = False
        Me.L_Main_Cashier.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Cashier.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Cashier.Location = New System.Drawing.Point(17, 44)
        Me.L_Main_Cashier.Name = "L_Main_Cashier"
        Me.L_Main_Cashier.Size = New System.Drawing.Size(119, 20)
        Me.L_Main_Cashier.TabIndex = 1843
        Me.L_Main_Cashier.Text = "USD Balance"
        '
        'T_Cashier_Balance_USD
        '
        Me.T_Cashier_Balance_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cashier_Balance_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cashier_Balance_USD.Enabled = False
        Me.T_Cashier_Balance_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Balance_USD.Location = New System.Drawing.Point(180, 38)
        Me.T_Cashier_Balance_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cashier_Balance_USD.Name = "T_Cashier_Balance_USD"
        Me.T_Cashier_Balance_USD.Size = New System.Drawing.Size(151, 26)
        Me.T_Cashier_Balance_USD.TabIndex = 1842
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.L_Secondary_Safe)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Secondary_Balance)
        Me.GroupBox1.Controls.Add(Me.L_Main_Fund)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_Main)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_22K)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Cheque_Balance)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_24K)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_14K)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_21K)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_18K)
        Me.GroupBox1.Controls.Add(Me.L_Main_Safe)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Usd_Balance)
        Me.GroupBox1.Location = New System.Drawing.Point(38, 30)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1235, 169)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SAFE"
        '
        'L_Secondary_Safe
        '
        Me.L_Secondary_Safe.AutoSize = True
        Me.L_Secondary_Safe.Enabled = False
        Me.L_Secondary_Safe.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Safe.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Safe.Location = New System.Drawing.Point(241, 39)
        Me.L_Secondary_Safe.Name = "L_Secondary_Safe"
        Me.L_Secondary_Safe.Size = New System.Drawing.Size(119, 20)
        Me.L_Secondary_Safe.TabIndex = 1853
        Me.L_Secondary_Safe.Text = "USD Balance"
        '
        'T_Safe_Secondary_Balance
        '
        Me.T_Safe_Secondary_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Secondary_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Secondary_Balance.Enabled = False
        Me.T_Safe_Secondary_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Secondary_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Secondary_Balance.Location = New System.Drawing.Point(246, 63)
        Me.T_Safe_Secondary_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Secondary_Balance.Name = "T_Safe_Secondary_Balance"
        Me.T_Safe_Secondary_Balance.Size = New System.Drawing.Size(181, 26)
        Me.T_Safe_Secondary_Balance.TabIndex = 1852
        '
        'L_Main_Fund
        '
        Me.L_Main_Fund.AutoSize = True
        Me.L_Main_Fund.Enabled = False
        Me.L_Main_Fund.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Fund.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Fund.Location = New System.Drawing.Point(1077, 110)
        Me.L_Main_Fund.Name = "L_Main_Fund"
        Me.L_Main_Fund.Size = New System.Drawing.Size(98, 20)
        Me.L_Main_Fund.TabIndex = 1851
        Me.L_Main_Fund.Text = "GOLD 995"
        '
        'T_Safe_Gold_Balance_Main
        '
        Me.T_Safe_Gold_Balance_Main.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_Main.Enabled = False
        Me.T_Safe_Gold_Balance_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_Main.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_Main.Location = New System.Drawing.Point(1075, 133)
        Me.T_Safe_Gold_Balance_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_Main.Name = "T_Safe_Gold_Balance_Main"
        Me.T_Safe_Gold_Balance_Main.Size = New System.Drawing.Size(141, 26)
        Me.T_Safe_Gold_Balance_Main.TabIndex = 1850
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1070, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(131, 20)
        Me.Label25.TabIndex = 1849
        Me.Label25.Text = "GOLD 22K (g)"
        '
        'T_Safe_Gold_Balance_22K
        '
        Me.T_Safe_Gold_Balance_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_22K.Enabled = False
        Me.T_Safe_Gold_Balance_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_22K.Location = New System.Drawing.Point(1075, 63)
        Me.T_Safe_Gold_Balance_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_22K.Name = "T_Safe_Gold_Balance_22K"
        Me.T_Safe_Gold_Balance_22K.Size = New System.Drawing.Size(141, 26)
        Me.T_Safe_Gold_Balance_22K.TabIndex = 1848
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(17, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 20)
        Me.Label15.TabIndex = 1847
        Me.Label15.Text = "Cheque Balance"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(902, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(132, 20)
        Me.Label13.TabIndex = 1847
        Me.Label13.Text = "GOLD 24K (g)"
        '
        'T_Safe_Cheque_Balance
        '
        Me.T_Safe_Cheque_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Cheque_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Cheque_Balance.Enabled = False
        Me.T_Safe_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Cheque_Balance.Location = New System.Drawing.Point(22, 133)
        Me.T_Safe_Cheque_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Cheque_Balance.Name = "T_Safe_Cheque_Balance"
        Me.T_Safe_Cheque_Balance.Size = New System.Drawing.Size(181, 26)
        Me.T_Safe_Cheque_Balance.TabIndex = 1846
        '
        'T_Safe_Gold_Balance_24K
        '
        Me.T_Safe_Gold_Balance_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_24K.Enabled = False
        Me.T_Safe_Gold_Balance_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_24K.Location = New System.Drawing.Point(905, 133)
        Me.T_Safe_Gold_Balance_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_24K.Name = "T_Safe_Gold_Balance_24K"
        Me.T_Safe_Gold_Balance_24K.Size = New System.Drawing.Size(143, 26)
        Me.T_Safe_Gold_Balance_24K.TabIndex = 1846
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(902, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 20)
        Me.Label11.TabIndex = 1845
        Me.Label11.Text = "GOLD 14K (g)"
        '
        'T_Safe_Gold_Balance_14K
        '
        Me.T_Safe_Gold_Balance_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_14K.Enabled = False
        Me.T_Safe_Gold_Balance_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_14K.Location = New System.Drawing.Point(905, 63)
        Me.T_Safe_Gold_Balance_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_14K.Name = "T_Safe_Gold_Balance_14K"
        Me.T_Safe_Gold_Balance_14K.Size = New System.Drawing.Size(143, 26)
        Me.T_Safe_Gold_Balance_14K.TabIndex = 1844
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(717, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 20)
        Me.Label10.TabIndex = 1843
        Me.Label10.Text = "GOLD 21K (g)"
        '
        'T_Safe_Gold_Balance_21K
        '
        Me.T_Safe_Gold_Balance_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_21K.Enabled = False
        Me.T_Safe_Gold_Balance_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_21K.Location = New System.Drawing.Point(722, 133)
        Me.T_Safe_Gold_Balance_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_21K.Name = "T_Safe_Gold_Balance_21K"
        Me.T_Safe_Gold_Balance_21K.Size = New System.Drawing.Size(147, 26)
        Me.T_Safe_Gold_Balance_21K.TabIndex = 1842
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(717, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 20)
        Me.Label1.TabIndex = 1841
        Me.Label1.Text = "GOLD 18K (g)"
        '
        'T_Safe_Gold_Balance_18K
        '
        Me.T_Safe_Gold_Balance_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Gold_Balance_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Gold_Balance_18K.Enabled = False
        Me.T_Safe_Gold_Balance_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_18K.Location = New System.Drawing.Point(722, 63)
        Me.T_Safe_Gold_Balance_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_18K.Name = "T_Safe_Gold_Balance_18K"
        Me.T_Safe_Gold_Balance_18K.Size = New System.Drawing.Size(147, 26)
        Me.T_Safe_Gold_Balance_18K.TabIndex = 1840
        '
        'L_Main_Safe
        '
        Me.L_Main_Safe.AutoSize = True
        Me.L_Main_Safe.Enabled = False
        Me.L_Main_Safe.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Safe.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Safe.Location = New System.Drawing.Point(17, 39)
        Me.L_Main_Safe.Name = "L_Main_Safe"
        Me.L_Main_Safe.Size = New System.Drawing.Size(119, 20)
        Me.L_Main_Safe.TabIndex = 1839
        Me.L_Main_Safe.Text = "USD Balance"
        '
        'T_Safe_Usd_Balance
        '
        Me.T_Safe_Usd_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Safe_Usd_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Safe_Usd_Balance.Enabled = False
        Me.T_Safe_Usd_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Usd_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Usd_Balance.Location = New System.Drawing.Point(22, 63)
        Me.T_Safe_Usd_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Usd_Balance.Name = "T_Safe_Usd_Balance"
        Me.T_Safe_Usd_Balance.Size = New System.Drawing.Size(181, 26)
        Me.T_Safe_Usd_Balance.TabIndex = 1838
        '
        'TP_Transfers
        '
        Me.TP_Transfers.Controls.Add(Me.CB_Secondary_Currency)
        Me.TP_Transfers.Controls.Add(Me.P_Warehouse_Transfers)
        Me.TP_Transfers.Controls.Add(Me.RB_Transfer_Cheques_Warehouses)
        Me.TP_Transfers.Controls.Add(Me.RB_Transfer_Money_Warehouses)
        Me.TP_Transfers.Controls.Add(Me.B_Transfer)
        Me.TP_Transfers.Controls.Add(Me.RB_Cashier_Safe_Cheque)
        Me.TP_Transfers.Controls.Add(Me.RB_Safe_Cashier_Cheque)
        Me.TP_Transfers.Controls.Add(Me.T_Notes_Transfer)
        Me.TP_Transfers.Controls.Add(Me.Label8)
        Me.TP_Transfers.Controls.Add(Me.B_Back)
        Me.TP_Transfers.Controls.Add(Me.RB_Cashier_Safe_USD)
        Me.TP_Transfers.Controls.Add(Me.RB_Safe_Cashier_USD)
        Me.TP_Transfers.Controls.Add(Me.Label5)
        Me.TP_Transfers.Controls.Add(Me.T_Transfer_Amount)
        Me.TP_Transfers.Location = New System.Drawing.Point(4, 29)
        Me.TP_Transfers.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Transfers.Name = "TP_Transfers"
        Me.TP_Transfers.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Transfers.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Transfers.TabIndex = 1
        Me.TP_Transfers.Text = "Transfer Money"
        Me.TP_Transfers.UseVisualStyleBackColor = True
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(870, 158)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(372, 29)
        Me.CB_Secondary_Currency.TabIndex = 2031
        Me.CB_Secondary_Currency.Text = "SECONDARY CURRENCY"
        Me.CB_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Secondary_Currency.UseVisualStyleBackColor = True
        '
        'P_Warehouse_Transfers
        '
        Me.P_Warehouse_Transfers.Controls.Add(Me.CB_Warehouse_To)
        Me.P_Warehouse_Transfers.Controls.Add(Me.Label6)
        Me.P_Warehouse_Transfers.Controls.Add(Me.CB_Warehouse_From)
        Me.P_Warehouse_Transfers.Controls.Add(Me.Label2)
        Me.P_Warehouse_Transfers.Location = New System.Drawing.Point(870, 236)
        Me.P_Warehouse_Transfers.Name = "P_Warehouse_Transfers"
        Me.P_Warehouse_Transfers.Size = New System.Drawing.Size(485, 293)
        Me.P_Warehouse_Transfers.TabIndex = 2030
        Me.P_Warehouse_Transfers.Visible = False
        '
        'CB_Warehouse_To
        '
        Me.CB_Warehouse_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warehouse_To.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Warehouse_To.FormattingEnabled = True
        Me.CB_Warehouse_To.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K", "995"})
        Me.CB_Warehouse_To.Location = New System.Drawing.Point(22, 185)
        Me.CB_Warehouse_To.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Warehouse_To.Name = "CB_Warehouse_To"
        Me.CB_Warehouse_To.Size = New System.Drawing.Size(420, 33)
        Me.CB_Warehouse_To.TabIndex = 2030
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(17, 147)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(294, 24)
        Me.Label6.TabIndex = 2031
        Me.Label6.Text = "TO WAREHOUSE / BRANCH"
        '
        'CB_Warehouse_From
        '
        Me.CB_Warehouse_From.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Warehouse_From.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Warehouse_From.FormattingEnabled = True
        Me.CB_Warehouse_From.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K", "995"})
        Me.CB_Warehouse_From.Location = New System.Drawing.Point(22, 41)
        Me.CB_Warehouse_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Warehouse_From.Name = "CB_Warehouse_From"
        Me.CB_Warehouse_From.Size = New System.Drawing.Size(420, 33)
        Me.CB_Warehouse_From.TabIndex = 2028
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(17, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(326, 24)
        Me.Label2.TabIndex = 2029
        Me.Label2.Text = "FROM WAREHOUSE / BRANCH"
        '
        'RB_Transfer_Cheques_Warehouses
        '
        Me.RB_Transfer_Cheques_Warehouses.BackColor = System.Drawing.Color.Gray
        Me.RB_Transfer_Cheques_Warehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Transfer_Cheques_Warehouses.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Transfer_Cheques_Warehouses.ForeColor = System.Drawing.Color.White
        Me.RB_Transfer_Cheques_Warehouses.Location = New System.Drawing.Point(870, 95)
        Me.RB_Transfer_Cheques_Warehouses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Transfer_Cheques_Warehouses.Name = "RB_Transfer_Cheques_Warehouses"
        Me.RB_Transfer_Cheques_Warehouses.Size = New System.Drawing.Size(641, 29)
        Me.RB_Transfer_Cheques_Warehouses.TabIndex = 2027
        Me.RB_Transfer_Cheques_Warehouses.Text = "TRANSFER CHEQUES BETWEEN WAREHOUSES"
        Me.RB_Transfer_Cheques_Warehouses.UseVisualStyleBackColor = False
        '
        'RB_Transfer_Money_Warehouses
        '
        Me.RB_Transfer_Money_Warehouses.BackColor = System.Drawing.Color.Gray
        Me.RB_Transfer_Money_Warehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Transfer_Money_Warehouses.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Transfer_Money_Warehouses.ForeColor = System.Drawing.Color.White
        Me.RB_Transfer_Money_Warehouses.Location = New System.Drawing.Point(870, 38)
        Me.RB_Transfer_Money_Warehouses.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Transfer_Money_Warehouses.Name = "RB_Transfer_Money_Warehouses"
        Me.RB_Transfer_Money_Warehouses.Size = New System.Drawing.Size(641, 29)
        Me.RB_Transfer_Money_Warehouses.TabIndex = 2026
        Me.RB_Transfer_Money_Warehouses.Text = "TRANSFER MONEY BETWEEN WAREHOUSES"
        Me.RB_Transfer_Money_Warehouses.UseVisualStyleBackColor = False
        '
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer.FlatAppearance.BorderSize = 0
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.White
        Me.B_Transfer.Location = New System.Drawing.Point(66, 609)
        Me.B_Transfer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(272, 54)
        Me.B_Transfer.TabIndex = 2025
        Me.B_Transfer.Text = "SUBMIT TRANSFER"
        Me.B_Transfer.UseVisualStyleBackColor = False
        '
        'RB_Cashier_Safe_Cheque
        '
        Me.RB_Cashier_Safe_Cheque.BackColor = System.Drawing.Color.Gray
        Me.RB_Cashier_Safe_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cashier_Safe_Cheque.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cashier_Safe_Cheque.ForeColor = System.Drawing.Color.White
        Me.RB_Cashier_Safe_Cheque.Location = New System.Drawing.Point(66, 214)
        Me.RB_Cashier_Safe_Cheque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Cashier_Safe_Cheque.Name = "RB_Cashier_Safe_Cheque"
        Me.RB_Cashier_Safe_Cheque.Size = New System.Drawing.Size(746, 29)
        Me.RB_Cashier_Safe_Cheque.TabIndex = 1901
        Me.RB_Cashier_Safe_Cheque.Text = "TRANSFER CHEQUES FROM CASHIER TO SAFE"
        Me.RB_Cashier_Safe_Cheque.UseVisualStyleBackColor = False
        '
        'RB_Safe_Cashier_Cheque
        '
        Me.RB_Safe_Cashier_Cheque.BackColor = System.Drawing.Color.Gray
        Me.RB_Safe_Cashier_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Safe_Cashier_Cheque.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Safe_Cashier_Cheque.ForeColor = System.Drawing.Color.White
        Me.RB_Safe_Cashier_Cheque.Location = New System.Drawing.Point(66, 158)
        Me.RB_Safe_Cashier_Cheque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Safe_Cashier_Cheque.Name = "RB_Safe_Cashier_Cheque"
        Me.RB_Safe_Cashier_Cheque.Size = New System.Drawing.Size(746, 29)
        Me.RB_Safe_Cashier_Cheque.TabIndex = 1900
        Me.RB_Safe_Cashier_Cheque.Text = "TRANSFER CHEQUES FROM SAFE TO CASHIER"
        Me.RB_Safe_Cashier_Cheque.UseVisualStyleBackColor = False
        '
        'T_Notes_Transfer
        '
        Me.T_Notes_Transfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes_Transfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Notes_Transfer.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Transfer.Location = New System.Drawing.Point(66, 450)
        Me.T_Notes_Transfer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Notes_Transfer.Multiline = True
        Me.T_Notes_Transfer.Name = "T_Notes_Transfer"
        Me.T_Notes_Transfer.Size = New System.Drawing.Size(746, 110)
        Me.T_Notes_Transfer.TabIndex = 1899
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(63, 415)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 24)
        Me.Label8.TabIndex = 1898
        Me.Label8.Text = "TRANSFER NOTES"
        '
        'B_Back
        '
        Me.B_Back.BackColor = System.Drawing.Color.Gray
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Gotham Bold", 12.0!)
        Me.B_Back.ForeColor = System.Drawing.Color.White
        Me.B_Back.Location = New System.Drawing.Point(1138, 599)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(246, 64)
        Me.B_Back.TabIndex = 1897
        Me.B_Back.Text = "BACK"
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'RB_Cashier_Safe_USD
        '
        Me.RB_Cashier_Safe_USD.BackColor = System.Drawing.Color.Gray
        Me.RB_Cashier_Safe_USD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cashier_Safe_USD.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cashier_Safe_USD.ForeColor = System.Drawing.Color.White
        Me.RB_Cashier_Safe_USD.Location = New System.Drawing.Point(66, 95)
        Me.RB_Cashier_Safe_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Cashier_Safe_USD.Name = "RB_Cashier_Safe_USD"
        Me.RB_Cashier_Safe_USD.Size = New System.Drawing.Size(746, 29)
        Me.RB_Cashier_Safe_USD.TabIndex = 1896
        Me.RB_Cashier_Safe_USD.Text = "TRANSFER MONEY FROM CASHIER TO SAFE"
        Me.RB_Cashier_Safe_USD.UseVisualStyleBackColor = False
        '
        'RB_Safe_Cashier_USD
        '
        Me.RB_Safe_Cashier_USD.BackColor = System.Drawing.Color.Gray
        Me.RB_Safe_Cashier_USD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Safe_Cashier_USD.Checked = True
        Me.RB_Safe_Cashier_USD.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Safe_Cashier_USD.ForeColor = System.Drawing.Color.White
        Me.RB_Safe_Cashier_USD.Location = New System.Drawing.Point(66, 38)
        Me.RB_Safe_Cashier_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Safe_Cashier_USD.Name = "RB_Safe_Cashier_USD"
        Me.RB_Safe_Cashier_USD.Size = New System.Drawing.Size(746, 29)
        Me.RB_Safe_Cashier_USD.TabIndex = 1895
        Me.RB_Safe_Cashier_USD.TabStop = True
        Me.RB_Safe_Cashier_USD.Text = "TRANSFER MONEY FROM SAFE TO CASHIER"
        Me.RB_Safe_Cashier_USD.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(63, 304)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(235, 24)
        Me.Label5.TabIndex = 1894
        Me.Label5.Text = "TRANSFER AMOUNTS"
        '
        'T_Transfer_Amount
        '
        Me.T_Transfer_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Transfer_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Amount.Location = New System.Drawing.Point(66, 338)
        Me.T_Transfer_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Transfer_Amount.Name = "T_Transfer_Amount"
        Me.T_Transfer_Amount.Size = New System.Drawing.Size(252, 26)
        Me.T_Transfer_Amount.TabIndex = 1893
        '
        'TP_Adjustment
        '
        Me.TP_Adjustment.Controls.Add(Me.CB_Stock_Type)
        Me.TP_Adjustment.Controls.Add(Me.Label12)
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_Secondary)
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_Gold)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_Secondary)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_Gold)
        Me.TP_Adjustment.Controls.Add(Me.Panel3)
        Me.TP_Adjustment.Controls.Add(Me.P_Warehouse)
        Me.TP_Adjustment.Controls.Add(Me.Button9)
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_Cheque)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_Cheque)
        Me.TP_Adjustment.Controls.Add(Me.T_Notes_Adjustment)
        Me.TP_Adjustment.Controls.Add(Me.Label9)
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_USD)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_USD)
        Me.TP_Adjustment.Controls.Add(Me.Label7)
        Me.TP_Adjustment.Controls.Add(Me.T_Adjustment_Amount)
        Me.TP_Adjustment.Controls.Add(Me.Button4)
        Me.TP_Adjustment.Location = New System.Drawing.Point(4, 29)
        Me.TP_Adjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Adjustment.Name = "TP_Adjustment"
        Me.TP_Adjustment.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Adjustment.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Adjustment.TabIndex = 2
        Me.TP_Adjustment.Text = "Safe Balance Adjustments"
        Me.TP_Adjustment.UseVisualStyleBackColor = True
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K", "995"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(1135, 226)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(123, 33)
        Me.CB_Stock_Type.TabIndex = 1906
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(1129, 197)
        Me.Label12.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 20)
        Me.Label12.TabIndex = 1907
        Me.Label12.Text = "STOCK TYPE"
        '
        'RB_CR_Secondary
        '
        Me.RB_CR_Secondary.AutoSize = True
        Me.RB_CR_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_Secondary.ForeColor = System.Drawing.Color.Black
        Me.RB_CR_Secondary.Location = New System.Drawing.Point(19, 340)
        Me.RB_CR_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CR_Secondary.Name = "RB_CR_Secondary"
        Me.RB_CR_Secondary.Size = New System.Drawing.Size(523, 24)
        Me.RB_CR_Secondary.TabIndex = 2027
        Me.RB_CR_Secondary.TabStop = True
        Me.RB_CR_Secondary.Text = "CREDIT USD MONEY(REMOVE FROM SECONDARY SAFE)"
        Me.RB_CR_Secondary.UseVisualStyleBackColor = True
        Me.RB_CR_Secondary.Visible = False
        '
        'RB_CR_Gold
        '
        Me.RB_CR_Gold.AutoSize = True
        Me.RB_CR_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_CR_Gold.Location = New System.Drawing.Point(648, 240)
        Me.RB_CR_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CR_Gold.Name = "RB_CR_Gold"
        Me.RB_CR_Gold.Size = New System.Drawing.Size(356, 24)
        Me.RB_CR_Gold.TabIndex = 1905
        Me.RB_CR_Gold.TabStop = True
        Me.RB_CR_Gold.Text = "CREDIT GOLD (REMOVE FROM SAFE)"
        Me.RB_CR_Gold.UseVisualStyleBackColor = True
        '
        'RB_DR_Secondary
        '
        Me.RB_DR_Secondary.AutoSize = True
        Me.RB_DR_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_Secondary.ForeColor = System.Drawing.Color.Black
        Me.RB_DR_Secondary.Location = New System.Drawing.Point(19, 295)
        Me.RB_DR_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_DR_Secondary.Name = "RB_DR_Secondary"
        Me.RB_DR_Secondary.Size = New System.Drawing.Size(451, 24)
        Me.RB_DR_Secondary.TabIndex = 2026
        Me.RB_DR_Secondary.TabStop = True
        Me.RB_DR_Secondary.Text = "DEBIT USD MONEY (ADD TO SECONDARY SAFE)"
        Me.RB_DR_Secondary.UseVisualStyleBackColor = True
        Me.RB_DR_Secondary.Visible = False
        '
        'RB_DR_Gold
        '
        Me.RB_DR_Gold.AutoSize = True
        Me.RB_DR_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_DR_Gold.Location = New System.Drawing.Point(649, 194)
        Me.RB_DR_Gold.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_DR_Gold.Name = "RB_DR_Gold"
        Me.RB_DR_Gold.Size = New System.Drawing.Size(279, 24)
        Me.RB_DR_Gold.TabIndex = 1904
        Me.RB_DR_Gold.TabStop = True
        Me.RB_DR_Gold.Text = "DEBIT GOLD (ADD TO SAFE)"
        Me.RB_DR_Gold.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(3, 167)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1514, 17)
        Me.Panel3.TabIndex = 1908
        '
        'P_Warehouse
        '
        Me.P_Warehouse.Controls.Add(Me.L_Current_Balance_Cheques)
        Me.P_Warehouse.Controls.Add(Me.L_Current_Balance_USd)
        Me.P_Warehouse.Controls.Add(Me.CB_warehouse)
        Me.P_Warehouse.Controls.Add(Me.L_Warehouse)
        Me.P_Warehouse.Controls.Add(Me.RB_Warehouse_Fund)
        Me.P_Warehouse.Controls.Add(Me.RB_Main_Fund)
        Me.P_Warehouse.Location = New System.Drawing.Point(7, 7)
        Me.P_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.P_Warehouse.Name = "P_Warehouse"
        Me.P_Warehouse.Size = New System.Drawing.Size(929, 154)
        Me.P_Warehouse.TabIndex = 1909
        '
        'L_Current_Balance_Cheques
        '
        Me.L_Current_Balance_Cheques.AutoSize = True
        Me.L_Current_Balance_Cheques.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Current_Balance_Cheques.ForeColor = System.Drawing.Color.Black
        Me.L_Current_Balance_Cheques.Location = New System.Drawing.Point(24, 123)
        Me.L_Current_Balance_Cheques.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Current_Balance_Cheques.Name = "L_Current_Balance_Cheques"
        Me.L_Current_Balance_Cheques.Size = New System.Drawing.Size(228, 20)
        Me.L_Current_Balance_Cheques.TabIndex = 1909
        Me.L_Current_Balance_Cheques.Text = "Current Balance Cheques"
        '
        'L_Current_Balance_USd
        '
        Me.L_Current_Balance_USd.AutoSize = True
        Me.L_Current_Balance_USd.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Current_Balance_USd.ForeColor = System.Drawing.Color.Black
        Me.L_Current_Balance_USd.Location = New System.Drawing.Point(24, 92)
        Me.L_Current_Balance_USd.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Current_Balance_USd.Name = "L_Current_Balance_USd"
        Me.L_Current_Balance_USd.Size = New System.Drawing.Size(190, 20)
        Me.L_Current_Balance_USd.TabIndex = 1908
        Me.L_Current_Balance_USd.Text = "Current Balance USD"
        '
        'CB_warehouse
        '
        Me.CB_warehouse.BackColor = System.Drawing.Color.Gray
        Me.CB_warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_warehouse.ForeColor = System.Drawing.Color.White
        Me.CB_warehouse.FormattingEnabled = True
        Me.CB_warehouse.Items.AddRange(New Object() {"18K", "14K", "21K", "22K", "24K", "995"})
        Me.CB_warehouse.Location = New System.Drawing.Point(601, 53)
        Me.CB_warehouse.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_warehouse.Name = "CB_warehouse"
        Me.CB_warehouse.Size = New System.Drawing.Size(267, 33)
        Me.CB_warehouse.TabIndex = 1906
        Me.CB_warehouse.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(600, 20)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(219, 20)
        Me.L_Warehouse.TabIndex = 1907
        Me.L_Warehouse.Text = "WAREHOUSE / BRANCH"
        Me.L_Warehouse.Visible = False
        '
        'RB_Warehouse_Fund
        '
        Me.RB_Warehouse_Fund.AutoSize = True
        Me.RB_Warehouse_Fund.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Warehouse_Fund.ForeColor = System.Drawing.Color.Black
        Me.RB_Warehouse_Fund.Location = New System.Drawing.Point(24, 53)
        Me.RB_Warehouse_Fund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Warehouse_Fund.Name = "RB_Warehouse_Fund"
        Me.RB_Warehouse_Fund.Size = New System.Drawing.Size(306, 24)
        Me.RB_Warehouse_Fund.TabIndex = 1905
        Me.RB_Warehouse_Fund.Text = "WAREHOUSE / BRANCH FUNDS"
        Me.RB_Warehouse_Fund.UseVisualStyleBackColor = True
        '
        'RB_Main_Fund
        '
        Me.RB_Main_Fund.AutoSize = True
        Me.RB_Main_Fund.Checked = True
        Me.RB_Main_Fund.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Main_Fund.ForeColor = System.Drawing.Color.Black
        Me.RB_Main_Fund.Location = New System.Drawing.Point(24, 16)
        Me.RB_Main_Fund.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Main_Fund.Name = "RB_Main_Fund"
        Me.RB_Main_Fund.Size = New System.Drawing.Size(132, 24)
        Me.RB_Main_Fund.TabIndex = 1904
        Me.RB_Main_Fund.TabStop = True
        Me.RB_Main_Fund.Text = "MAIN FUND"
        Me.RB_Main_Fund.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(41, 647)
        Me.Button9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(241, 77)
        Me.Button9.TabIndex = 2025
        Me.Button9.Text = "SUBMIT ADJUSTMENT"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'RB_CR_Cheque
        '
        Me.RB_CR_Cheque.AutoSize = True
        Me.RB_CR_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_Cheque.ForeColor = System.Drawing.Color.Black
        Me.RB_CR_Cheque.Location = New System.Drawing.Point(19, 434)
        Me.RB_CR_Cheque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CR_Cheque.Name = "RB_CR_Cheque"
        Me.RB_CR_Cheque.Size = New System.Drawing.Size(380, 24)
        Me.RB_CR_Cheque.TabIndex = 1910
        Me.RB_CR_Cheque.TabStop = True
        Me.RB_CR_Cheque.Text = "CREDIT CHEQUE (REMOVE FROM SAFE)"
        Me.RB_CR_Cheque.UseVisualStyleBackColor = True
        '
        'RB_DR_Cheque
        '
        Me.RB_DR_Cheque.AutoSize = True
        Me.RB_DR_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_Cheque.ForeColor = System.Drawing.Color.Black
        Me.RB_DR_Cheque.Location = New System.Drawing.Point(19, 390)
        Me.RB_DR_Cheque.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_DR_Cheque.Name = "RB_DR_Cheque"
        Me.RB_DR_Cheque.Size = New System.Drawing.Size(303, 24)
        Me.RB_DR_Cheque.TabIndex = 1909
        Me.RB_DR_Cheque.TabStop = True
        Me.RB_DR_Cheque.Text = "DEBIT CHEQUE (ADD TO SAFE)"
        Me.RB_DR_Cheque.UseVisualStyleBackColor = True
        '
        'T_Notes_Adjustment
        '
        Me.T_Notes_Adjustment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Notes_Adjustment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Notes_Adjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Notes_Adjustment.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Adjustment.Location = New System.Drawing.Point(363, 517)
        Me.T_Notes_Adjustment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Notes_Adjustment.Multiline = True
        Me.T_Notes_Adjustment.Name = "T_Notes_Adjustment"
        Me.T_Notes_Adjustment.Size = New System.Drawing.Size(652, 160)
        Me.T_Notes_Adjustment.TabIndex = 1907
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(359, 482)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(193, 20)
        Me.Label9.TabIndex = 1906
        Me.Label9.Text = "ADJUSTMENT NOTES"
        '
        'RB_CR_USD
        '
        Me.RB_CR_USD.AutoSize = True
        Me.RB_CR_USD.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_USD.ForeColor = System.Drawing.Color.Black
        Me.RB_CR_USD.Location = New System.Drawing.Point(19, 244)
        Me.RB_CR_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CR_USD.Name = "RB_CR_USD"
        Me.RB_CR_USD.Size = New System.Drawing.Size(412, 24)
        Me.RB_CR_USD.TabIndex = 1903
        Me.RB_CR_USD.TabStop = True
        Me.RB_CR_USD.Text = "CREDIT USD MONEY (REMOVE FROM SAFE)"
        Me.RB_CR_USD.UseVisualStyleBackColor = True
        '
        'RB_DR_USD
        '
        Me.RB_DR_USD.AutoSize = True
        Me.RB_DR_USD.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_USD.ForeColor = System.Drawing.Color.Black
        Me.RB_DR_USD.Location = New System.Drawing.Point(19, 199)
        Me.RB_DR_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_DR_USD.Name = "RB_DR_USD"
        Me.RB_DR_USD.Size = New System.Drawing.Size(335, 24)
        Me.RB_DR_USD.TabIndex = 1902
        Me.RB_DR_USD.TabStop = True
        Me.RB_DR_USD.Text = "DEBIT USD MONEY (ADD TO SAFE)"
        Me.RB_DR_USD.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(25, 482)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(213, 20)
        Me.Label7.TabIndex = 1901
        Me.Label7.Text = "ADJUSTMENT AMOUNT"
        '
        'T_Adjustment_Amount
        '
        Me.T_Adjustment_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Adjustment_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Adjustment_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Adjustment_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Adjustment_Amount.Location = New System.Drawing.Point(30, 517)
        Me.T_Adjustment_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Adjustment_Amount.Name = "T_Adjustment_Amount"
        Me.T_Adjustment_Amount.Size = New System.Drawing.Size(252, 26)
        Me.T_Adjustment_Amount.TabIndex = 1900
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1179, 647)
        Me.Button4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(241, 77)
        Me.Button4.TabIndex = 1898
        Me.Button4.Text = "BACK"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TP_Cheques_Bank
        '
        Me.TP_Cheques_Bank.Controls.Add(Me.Button24)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label4)
        Me.TP_Cheques_Bank.Controls.Add(Me.CB_Bank2)
        Me.TP_Cheques_Bank.Controls.Add(Me.B_Transfer_Bank_Shop)
        Me.TP_Cheques_Bank.Controls.Add(Me.CB_warehouse_Banks)
        Me.TP_Cheques_Bank.Controls.Add(Me.L_Warehouse_Bank)
        Me.TP_Cheques_Bank.Controls.Add(Me.Button10)
        Me.TP_Cheques_Bank.Controls.Add(Me.Button7)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Transfer_Notes)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label17)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label18)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Transfer_Amount)
        Me.TP_Cheques_Bank.Controls.Add(Me.RB_CA_Cashier)
        Me.TP_Cheques_Bank.Controls.Add(Me.RB_CA_Safe)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Cashier_Balance)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Safe_Balance)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label16)
        Me.TP_Cheques_Bank.Controls.Add(Me.CB_Account)
        Me.TP_Cheques_Bank.Location = New System.Drawing.Point(4, 29)
        Me.TP_Cheques_Bank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Cheques_Bank.Name = "TP_Cheques_Bank"
        Me.TP_Cheques_Bank.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TP_Cheques_Bank.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Cheques_Bank.TabIndex = 3
        Me.TP_Cheques_Bank.Text = "Cheques To Account"
        Me.TP_Cheques_Bank.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Gray
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(975, 533)
        Me.Button24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(387, 80)
        Me.Button24.TabIndex = 2031
        Me.Button24.Text = "TRANSFER FROM BANK TO BANK"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(743, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 20)
        Me.Label4.TabIndex = 2030
        Me.Label4.Text = "BANK ACCOUNT"
        '
        'CB_Bank2
        '
        Me.CB_Bank2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Bank2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Bank2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Bank2.FormattingEnabled = True
        Me.CB_Bank2.Location = New System.Drawing.Point(733, 177)
        Me.CB_Bank2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Bank2.Name = "CB_Bank2"
        Me.CB_Bank2.Size = New System.Drawing.Size(286, 33)
        Me.CB_Bank2.TabIndex = 2029
        '
        'B_Transfer_Bank_Shop
        '
        Me.B_Transfer_Bank_Shop.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_Bank_Shop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_Bank_Shop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_Bank_Shop.FlatAppearance.BorderSize = 0
        Me.B_Transfer_Bank_Shop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_Bank_Shop.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_Bank_Shop.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_Bank_Shop.Location = New System.Drawing.Point(515, 533)
        Me.B_Transfer_Bank_Shop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_Bank_Shop.Name = "B_Transfer_Bank_Shop"
        Me.B_Transfer_Bank_Shop.Size = New System.Drawing.Size(387, 80)
        Me.B_Transfer_Bank_Shop.TabIndex = 2028
        Me.B_Transfer_Bank_Shop.Text = "TRANSFER FROM BANK TO SHOP"
        Me.B_Transfer_Bank_Shop.UseVisualStyleBackColor = False
        '
        'CB_warehouse_Banks
        '
        Me.CB_warehouse_Banks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_warehouse_Banks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_warehouse_Banks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_warehouse_Banks.FormattingEnabled = True
        Me.CB_warehouse_Banks.Location = New System.Drawing.Point(1065, 59)
        Me.CB_warehouse_Banks.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_warehouse_Banks.Name = "CB_warehouse_Banks"
        Me.CB_warehouse_Banks.Size = New System.Drawing.Size(267, 33)
        Me.CB_warehouse_Banks.TabIndex = 2026
        Me.CB_warehouse_Banks.Visible = False
        '
        'L_Warehouse_Bank
        '
        Me.L_Warehouse_Bank.AutoSize = True
        Me.L_Warehouse_Bank.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_Bank.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_Bank.Location = New System.Drawing.Point(1077, 28)
        Me.L_Warehouse_Bank.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Warehouse_Bank.Name = "L_Warehouse_Bank"
        Me.L_Warehouse_Bank.Size = New System.Drawing.Size(219, 20)
        Me.L_Warehouse_Bank.TabIndex = 2027
        Me.L_Warehouse_Bank.Text = "WAREHOUSE / BRANCH"
        Me.L_Warehouse_Bank.Visible = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(16, 533)
        Me.Button10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(347, 80)
        Me.Button10.TabIndex = 2025
        Me.Button10.Text = "TRANSFER FROM SHOP TO BANK"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1287, 703)
        Me.Button7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(120, 111)
        Me.Button7.TabIndex = 1957
        Me.Button7.Text = "Back"
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UseCompatibleTextRendering = True
        Me.Button7.UseVisualStyleBackColor = True
        '
        'T_CA_Transfer_Notes
        '
        Me.T_CA_Transfer_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CA_Transfer_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CA_Transfer_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Transfer_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Transfer_Notes.Location = New System.Drawing.Point(16, 317)
        Me.T_CA_Transfer_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CA_Transfer_Notes.Multiline = True
        Me.T_CA_Transfer_Notes.Name = "T_CA_Transfer_Notes"
        Me.T_CA_Transfer_Notes.Size = New System.Drawing.Size(620, 110)
        Me.T_CA_Transfer_Notes.TabIndex = 1951
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(16, 282)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(167, 20)
        Me.Label17.TabIndex = 1950
        Me.Label17.Text = "TRANSFER NOTES"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(16, 184)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(223, 20)
        Me.Label18.TabIndex = 1949
        Me.Label18.Text = "TRANSFERRED AMOUNT"
        '
        'T_CA_Transfer_Amount
        '
        Me.T_CA_Transfer_Amount.AcceptsReturn = True
        Me.T_CA_Transfer_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CA_Transfer_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CA_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Transfer_Amount.Location = New System.Drawing.Point(16, 219)
        Me.T_CA_Transfer_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CA_Transfer_Amount.Name = "T_CA_Transfer_Amount"
        Me.T_CA_Transfer_Amount.Size = New System.Drawing.Size(244, 26)
        Me.T_CA_Transfer_Amount.TabIndex = 1948
        '
        'RB_CA_Cashier
        '
        Me.RB_CA_Cashier.AutoSize = True
        Me.RB_CA_Cashier.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CA_Cashier.ForeColor = System.Drawing.Color.Black
        Me.RB_CA_Cashier.Location = New System.Drawing.Point(365, 28)
        Me.RB_CA_Cashier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CA_Cashier.Name = "RB_CA_Cashier"
        Me.RB_CA_Cashier.Size = New System.Drawing.Size(280, 24)
        Me.RB_CA_Cashier.TabIndex = 1946
        Me.RB_CA_Cashier.TabStop = True
        Me.RB_CA_Cashier.Text = "CASHIER CHEQUE BALANCE"
        Me.RB_CA_Cashier.UseVisualStyleBackColor = True
        '
        'RB_CA_Safe
        '
        Me.RB_CA_Safe.AutoSize = True
        Me.RB_CA_Safe.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CA_Safe.ForeColor = System.Drawing.Color.Black
        Me.RB_CA_Safe.Location = New System.Drawing.Point(16, 28)
        Me.RB_CA_Safe.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_CA_Safe.Name = "RB_CA_Safe"
        Me.RB_CA_Safe.Size = New System.Drawing.Size(247, 24)
        Me.RB_CA_Safe.TabIndex = 1945
        Me.RB_CA_Safe.TabStop = True
        Me.RB_CA_Safe.Text = "SAFE CHEQUE BALANCE"
        Me.RB_CA_Safe.UseVisualStyleBackColor = True
        '
        'T_CA_Cashier_Balance
        '
        Me.T_CA_Cashier_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CA_Cashier_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CA_Cashier_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_CA_Cashier_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Cashier_Balance.Location = New System.Drawing.Point(365, 59)
        Me.T_CA_Cashier_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CA_Cashier_Balance.Name = "T_CA_Cashier_Balance"
        Me.T_CA_Cashier_Balance.Size = New System.Drawing.Size(271, 30)
        Me.T_CA_Cashier_Balance.TabIndex = 1943
        '
        'T_CA_Safe_Balance
        '
        Me.T_CA_Safe_Balance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_CA_Safe_Balance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_CA_Safe_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_CA_Safe_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Safe_Balance.Location = New System.Drawing.Point(16, 59)
        Me.T_CA_Safe_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_CA_Safe_Balance.Name = "T_CA_Safe_Balance"
        Me.T_CA_Safe_Balance.Size = New System.Drawing.Size(294, 30)
        Me.T_CA_Safe_Balance.TabIndex = 1944
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(743, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(153, 20)
        Me.Label16.TabIndex = 1940
        Me.Label16.Text = "BANK ACCOUNT"
        '
        'CB_Account
        '
        Me.CB_Account.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Account.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Account.FormattingEnabled = True
        Me.CB_Account.Location = New System.Drawing.Point(733, 59)
        Me.CB_Account.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Account.Name = "CB_Account"
        Me.CB_Account.Size = New System.Drawing.Size(286, 33)
        Me.CB_Account.TabIndex = 1939
        '
        'TP_Gold_Stock_Update
        '
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label26)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_Purity_B)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label19)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_Purity_A)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.CB_Warehouse_Transfer)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.L_Warehouse_Transfer)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_24_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_22_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_21_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_18_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_995_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_24_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_22_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_21_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_14_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.B_Transfer_18_Stock)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.L_Transfer_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label35)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_22)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label36)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_24)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label37)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_14)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label38)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_21)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label39)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_TR_18)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button17)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button16)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button15)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button14)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button13)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button11)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Button12)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.L_Gold_995_Balance)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_995)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label29)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_22)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label30)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_24)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label31)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_14)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label32)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_21)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.Label33)
        Me.TP_Gold_Stock_Update.Controls.Add(Me.T_SU_18)
        Me.TP_Gold_Stock_Update.Location = New System.Drawing.Point(4, 29)
        Me.TP_Gold_Stock_Update.Name = "TP_Gold_Stock_Update"
        Me.TP_Gold_Stock_Update.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Gold_Stock_Update.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Gold_Stock_Update.TabIndex = 4
        Me.TP_Gold_Stock_Update.Text = "Gold Stock Update"
        Me.TP_Gold_Stock_Update.UseVisualStyleBackColor = True
        '
        'CB_Warehouse_Transfer
        '
        Me.CB_Warehouse_Transfer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse_Transfer.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_Warehouse_Transfer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CB_Warehouse_Transfer.FormattingEnabled = True
        Me.CB_Warehouse_Transfer.Location = New System.Drawing.Point(812, 32)
        Me.CB_Warehouse_Transfer.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.CB_Warehouse_Transfer.Name = "CB_Warehouse_Transfer"
        Me.CB_Warehouse_Transfer.Size = New System.Drawing.Size(276, 28)
        Me.CB_Warehouse_Transfer.TabIndex = 2055
        '
        'L_Warehouse_Transfer
        '
        Me.L_Warehouse_Transfer.AutoSize = True
        Me.L_Warehouse_Transfer.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse_Transfer.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_Transfer.Location = New System.Drawing.Point(818, 12)
        Me.L_Warehouse_Transfer.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.L_Warehouse_Transfer.Name = "L_Warehouse_Transfer"
        Me.L_Warehouse_Transfer.Size = New System.Drawing.Size(219, 20)
        Me.L_Warehouse_Transfer.TabIndex = 2056
        Me.L_Warehouse_Transfer.Text = "WAREHOUSE / BRANCH"
        '
        'B_Transfer_24_995
        '
        Me.B_Transfer_24_995.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_24_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_24_995.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_24_995.FlatAppearance.BorderSize = 0
        Me.B_Transfer_24_995.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_24_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_24_995.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_24_995.Location = New System.Drawing.Point(1152, 458)
        Me.B_Transfer_24_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_24_995.Name = "B_Transfer_24_995"
        Me.B_Transfer_24_995.Size = New System.Drawing.Size(351, 54)
        Me.B_Transfer_24_995.TabIndex = 2054
        Me.B_Transfer_24_995.Text = "TRANSFER 24K TO 995 STOCK"
        Me.B_Transfer_24_995.UseVisualStyleBackColor = False
        '
        'B_Transfer_22_995
        '
        Me.B_Transfer_22_995.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_22_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_22_995.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_22_995.FlatAppearance.BorderSize = 0
        Me.B_Transfer_22_995.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_22_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_22_995.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_22_995.Location = New System.Drawing.Point(1152, 357)
        Me.B_Transfer_22_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_22_995.Name = "B_Transfer_22_995"
        Me.B_Transfer_22_995.Size = New System.Drawing.Size(351, 54)
        Me.B_Transfer_22_995.TabIndex = 2053
        Me.B_Transfer_22_995.Text = "TRANSFER 22K TO 995 STOCK"
        Me.B_Transfer_22_995.UseVisualStyleBackColor = False
        '
        'B_Transfer_21_995
        '
        Me.B_Transfer_21_995.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_21_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_21_995.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_21_995.FlatAppearance.BorderSize = 0
        Me.B_Transfer_21_995.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_21_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_21_995.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_21_995.Location = New System.Drawing.Point(1152, 255)
        Me.B_Transfer_21_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_21_995.Name = "B_Transfer_21_995"
        Me.B_Transfer_21_995.Size = New System.Drawing.Size(351, 54)
        Me.B_Transfer_21_995.TabIndex = 2052
        Me.B_Transfer_21_995.Text = "TRANSFER 21K TO 995 STOCK"
        Me.B_Transfer_21_995.UseVisualStyleBackColor = False
        '
        'B_Transfer_18_995
        '
        Me.B_Transfer_18_995.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_18_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_18_995.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_18_995.FlatAppearance.BorderSize = 0
        Me.B_Transfer_18_995.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_18_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_18_995.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_18_995.Location = New System.Drawing.Point(1152, 68)
        Me.B_Transfer_18_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_18_995.Name = "B_Transfer_18_995"
        Me.B_Transfer_18_995.Size = New System.Drawing.Size(351, 54)
        Me.B_Transfer_18_995.TabIndex = 2051
        Me.B_Transfer_18_995.Text = "TRANSFER 18K TO 995 STOCK"
        Me.B_Transfer_18_995.UseVisualStyleBackColor = False
        '
        'B_Transfer_995_Stock
        '
        Me.B_Transfer_995_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_995_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_995_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_995_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_995_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_995_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_995_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_995_Stock.Location = New System.Drawing.Point(801, 553)
        Me.B_Transfer_995_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_995_Stock.Name = "B_Transfer_995_Stock"
        Me.B_Transfer_995_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_995_Stock.TabIndex = 2050
        Me.B_Transfer_995_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_995_Stock.UseVisualStyleBackColor = False
        '
        'B_Transfer_24_Stock
        '
        Me.B_Transfer_24_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_24_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_24_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_24_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_24_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_24_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_24_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_24_Stock.Location = New System.Drawing.Point(801, 458)
        Me.B_Transfer_24_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_24_Stock.Name = "B_Transfer_24_Stock"
        Me.B_Transfer_24_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_24_Stock.TabIndex = 2049
        Me.B_Transfer_24_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_24_Stock.UseVisualStyleBackColor = False
        '
        'B_Transfer_22_Stock
        '
        Me.B_Transfer_22_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_22_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_22_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_22_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_22_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_22_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_22_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_22_Stock.Location = New System.Drawing.Point(801, 357)
        Me.B_Transfer_22_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_22_Stock.Name = "B_Transfer_22_Stock"
        Me.B_Transfer_22_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_22_Stock.TabIndex = 2048
        Me.B_Transfer_22_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_22_Stock.UseVisualStyleBackColor = False
        '
        'B_Transfer_21_Stock
        '
        Me.B_Transfer_21_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_21_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_21_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_21_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_21_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_21_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_21_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_21_Stock.Location = New System.Drawing.Point(801, 255)
        Me.B_Transfer_21_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_21_Stock.Name = "B_Transfer_21_Stock"
        Me.B_Transfer_21_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_21_Stock.TabIndex = 2047
        Me.B_Transfer_21_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_21_Stock.UseVisualStyleBackColor = False
        '
        'B_Transfer_14_Stock
        '
        Me.B_Transfer_14_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_14_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_14_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_14_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_14_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_14_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_14_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_14_Stock.Location = New System.Drawing.Point(801, 159)
        Me.B_Transfer_14_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_14_Stock.Name = "B_Transfer_14_Stock"
        Me.B_Transfer_14_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_14_Stock.TabIndex = 2046
        Me.B_Transfer_14_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_14_Stock.UseVisualStyleBackColor = False
        '
        'B_Transfer_18_Stock
        '
        Me.B_Transfer_18_Stock.BackColor = System.Drawing.Color.Gray
        Me.B_Transfer_18_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer_18_Stock.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Transfer_18_Stock.FlatAppearance.BorderSize = 0
        Me.B_Transfer_18_Stock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer_18_Stock.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer_18_Stock.ForeColor = System.Drawing.Color.White
        Me.B_Transfer_18_Stock.Location = New System.Drawing.Point(801, 68)
        Me.B_Transfer_18_Stock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Transfer_18_Stock.Name = "B_Transfer_18_Stock"
        Me.B_Transfer_18_Stock.Size = New System.Drawing.Size(295, 54)
        Me.B_Transfer_18_Stock.TabIndex = 2045
        Me.B_Transfer_18_Stock.Text = "TRANSFER AMOUNT TO STOCK"
        Me.B_Transfer_18_Stock.UseVisualStyleBackColor = False
        '
        'L_Transfer_995
        '
        Me.L_Transfer_995.AutoSize = True
        Me.L_Transfer_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Transfer_995.ForeColor = System.Drawing.Color.Black
        Me.L_Transfer_995.Location = New System.Drawing.Point(598, 552)
        Me.L_Transfer_995.Name = "L_Transfer_995"
        Me.L_Transfer_995.Size = New System.Drawing.Size(174, 20)
        Me.L_Transfer_995.TabIndex = 2044
        Me.L_Transfer_995.Text = "TRANSFER 995 (G)"
        '
        'T_TR_995
        '
        Me.T_TR_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_995.ForeColor = System.Drawing.Color.Black
        Me.T_TR_995.Location = New System.Drawing.Point(592, 576)
        Me.T_TR_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_995.Name = "T_TR_995"
        Me.T_TR_995.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_995.TabIndex = 2043
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(599, 356)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(175, 20)
        Me.Label35.TabIndex = 2042
        Me.Label35.Text = "TRANSFER 22K (G)"
        '
        'T_TR_22
        '
        Me.T_TR_22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_22.ForeColor = System.Drawing.Color.Black
        Me.T_TR_22.Location = New System.Drawing.Point(593, 380)
        Me.T_TR_22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_22.Name = "T_TR_22"
        Me.T_TR_22.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_22.TabIndex = 2041
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(599, 457)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(176, 20)
        Me.Label36.TabIndex = 2040
        Me.Label36.Text = "TRANSFER 24K (G)"
        '
        'T_TR_24
        '
        Me.T_TR_24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_24.ForeColor = System.Drawing.Color.Black
        Me.T_TR_24.Location = New System.Drawing.Point(592, 481)
        Me.T_TR_24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_24.Name = "T_TR_24"
        Me.T_TR_24.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_24.TabIndex = 2039
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(598, 158)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(172, 20)
        Me.Label37.TabIndex = 2038
        Me.Label37.Text = "TRANSFER 14K (G)"
        '
        'T_TR_14
        '
        Me.T_TR_14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_14.ForeColor = System.Drawing.Color.Black
        Me.T_TR_14.Location = New System.Drawing.Point(594, 182)
        Me.T_TR_14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_14.Name = "T_TR_14"
        Me.T_TR_14.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_14.TabIndex = 2037
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(598, 255)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(171, 20)
        Me.Label38.TabIndex = 2036
        Me.Label38.Text = "TRANSFER 21K (G)"
        '
        'T_TR_21
        '
        Me.T_TR_21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_21.ForeColor = System.Drawing.Color.Black
        Me.T_TR_21.Location = New System.Drawing.Point(593, 278)
        Me.T_TR_21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_21.Name = "T_TR_21"
        Me.T_TR_21.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_21.TabIndex = 2035
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(598, 67)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(171, 20)
        Me.Label39.TabIndex = 2034
        Me.Label39.Text = "TRANSFER 18K (G)"
        '
        'T_TR_18
        '
        Me.T_TR_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_18.ForeColor = System.Drawing.Color.Black
        Me.T_TR_18.Location = New System.Drawing.Point(593, 91)
        Me.T_TR_18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_18.Name = "T_TR_18"
        Me.T_TR_18.Size = New System.Drawing.Size(179, 28)
        Me.T_TR_18.TabIndex = 2033
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Gray
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(296, 553)
        Me.Button17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(219, 54)
        Me.Button17.TabIndex = 2032
        Me.Button17.Text = "RESET ACCOUNT"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Gray
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(296, 458)
        Me.Button16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(219, 54)
        Me.Button16.TabIndex = 2031
        Me.Button16.Text = "RESET ACCOUNT"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Gray
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(296, 357)
        Me.Button15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(219, 54)
        Me.Button15.TabIndex = 2030
        Me.Button15.Text = "RESET ACCOUNT"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Gray
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(296, 255)
        Me.Button14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(219, 54)
        Me.Button14.TabIndex = 2029
        Me.Button14.Text = "RESET ACCOUNT"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(296, 159)
        Me.Button13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(219, 54)
        Me.Button13.TabIndex = 2028
        Me.Button13.Text = "RESET ACCOUNT"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(296, 68)
        Me.Button11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(219, 54)
        Me.Button11.TabIndex = 2027
        Me.Button11.Text = "RESET ACCOUNT"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(1162, 751)
        Me.Button12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(313, 58)
        Me.Button12.TabIndex = 2026
        Me.Button12.Text = "BACK"
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button12.UseCompatibleTextRendering = True
        Me.Button12.UseVisualStyleBackColor = True
        '
        'L_Gold_995_Balance
        '
        Me.L_Gold_995_Balance.AutoSize = True
        Me.L_Gold_995_Balance.Enabled = False
        Me.L_Gold_995_Balance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_995_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_995_Balance.Location = New System.Drawing.Point(35, 553)
        Me.L_Gold_995_Balance.Name = "L_Gold_995_Balance"
        Me.L_Gold_995_Balance.Size = New System.Drawing.Size(189, 20)
        Me.L_Gold_995_Balance.TabIndex = 1863
        Me.L_Gold_995_Balance.Text = "GOLD 995 BALANCE"
        '
        'T_SU_995
        '
        Me.T_SU_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_995.Enabled = False
        Me.T_SU_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_995.ForeColor = System.Drawing.Color.Black
        Me.T_SU_995.Location = New System.Drawing.Point(33, 576)
        Me.T_SU_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_995.Name = "T_SU_995"
        Me.T_SU_995.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_995.TabIndex = 1862
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Enabled = False
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(30, 356)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(223, 20)
        Me.Label29.TabIndex = 1861
        Me.Label29.Text = "GOLD BALANCE 22K (G)"
        '
        'T_SU_22
        '
        Me.T_SU_22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_22.Enabled = False
        Me.T_SU_22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_22.ForeColor = System.Drawing.Color.Black
        Me.T_SU_22.Location = New System.Drawing.Point(34, 380)
        Me.T_SU_22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_22.Name = "T_SU_22"
        Me.T_SU_22.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_22.TabIndex = 1860
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Enabled = False
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(31, 458)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(224, 20)
        Me.Label30.TabIndex = 1859
        Me.Label30.Text = "GOLD BALANCE 24K (G)"
        '
        'T_SU_24
        '
        Me.T_SU_24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_24.Enabled = False
        Me.T_SU_24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_24.ForeColor = System.Drawing.Color.Black
        Me.T_SU_24.Location = New System.Drawing.Point(33, 481)
        Me.T_SU_24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_24.Name = "T_SU_24"
        Me.T_SU_24.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_24.TabIndex = 1858
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Enabled = False
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(32, 158)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(220, 20)
        Me.Label31.TabIndex = 1857
        Me.Label31.Text = "GOLD BALANCE 14K (G)"
        '
        'T_SU_14
        '
        Me.T_SU_14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_14.Enabled = False
        Me.T_SU_14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_14.ForeColor = System.Drawing.Color.Black
        Me.T_SU_14.Location = New System.Drawing.Point(35, 182)
        Me.T_SU_14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_14.Name = "T_SU_14"
        Me.T_SU_14.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_14.TabIndex = 1856
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Enabled = False
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(30, 255)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(219, 20)
        Me.Label32.TabIndex = 1855
        Me.Label32.Text = "GOLD BALANCE 21K (G)"
        '
        'T_SU_21
        '
        Me.T_SU_21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_21.Enabled = False
        Me.T_SU_21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_21.ForeColor = System.Drawing.Color.Black
        Me.T_SU_21.Location = New System.Drawing.Point(34, 278)
        Me.T_SU_21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_21.Name = "T_SU_21"
        Me.T_SU_21.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_21.TabIndex = 1854
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Enabled = False
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(30, 67)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(219, 20)
        Me.Label33.TabIndex = 1853
        Me.Label33.Text = "GOLD BALANCE 18K (G)"
        '
        'T_SU_18
        '
        Me.T_SU_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SU_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SU_18.Enabled = False
        Me.T_SU_18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SU_18.ForeColor = System.Drawing.Color.Black
        Me.T_SU_18.Location = New System.Drawing.Point(34, 91)
        Me.T_SU_18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SU_18.Name = "T_SU_18"
        Me.T_SU_18.Size = New System.Drawing.Size(203, 28)
        Me.T_SU_18.TabIndex = 1852
        '
        'TP_Funds_Transfers
        '
        Me.TP_Funds_Transfers.Controls.Add(Me.RB_TF_18)
        Me.TP_Funds_Transfers.Controls.Add(Me.RB_TF_995)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label45)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Safe_Gold_Balance_18K)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label44)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Transfer_Amount_18K)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label43)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Supplier2_Filter)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label42)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Supplier1_Filter)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Transfer_Notes)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label41)
        Me.TP_Funds_Transfers.Controls.Add(Me.Button22)
        Me.TP_Funds_Transfers.Controls.Add(Me.Button21)
        Me.TP_Funds_Transfers.Controls.Add(Me.L_Transfer_Amount_995)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Transfer_Amount)
        Me.TP_Funds_Transfers.Controls.Add(Me.B_TF_Safe_Supp1)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label23)
        Me.TP_Funds_Transfers.Controls.Add(Me.CB_TF_Supplier2)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label22)
        Me.TP_Funds_Transfers.Controls.Add(Me.CB_TF_Supplier1)
        Me.TP_Funds_Transfers.Controls.Add(Me.Button19)
        Me.TP_Funds_Transfers.Controls.Add(Me.Label21)
        Me.TP_Funds_Transfers.Controls.Add(Me.T_TF_Safe_Gold_Balance_995)
        Me.TP_Funds_Transfers.Location = New System.Drawing.Point(4, 29)
        Me.TP_Funds_Transfers.Name = "TP_Funds_Transfers"
        Me.TP_Funds_Transfers.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Funds_Transfers.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Funds_Transfers.TabIndex = 5
        Me.TP_Funds_Transfers.Text = "Funds Transfers"
        Me.TP_Funds_Transfers.UseVisualStyleBackColor = True
        '
        'RB_TF_18
        '
        Me.RB_TF_18.BackColor = System.Drawing.Color.Gray
        Me.RB_TF_18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_TF_18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_TF_18.ForeColor = System.Drawing.Color.White
        Me.RB_TF_18.Location = New System.Drawing.Point(1085, 92)
        Me.RB_TF_18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_TF_18.Name = "RB_TF_18"
        Me.RB_TF_18.Size = New System.Drawing.Size(397, 29)
        Me.RB_TF_18.TabIndex = 2050
        Me.RB_TF_18.Text = "TRANSFER FROM 18K BALANCE"
        Me.RB_TF_18.UseVisualStyleBackColor = False
        '
        'RB_TF_995
        '
        Me.RB_TF_995.BackColor = System.Drawing.Color.Gray
        Me.RB_TF_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_TF_995.Checked = True
        Me.RB_TF_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_TF_995.ForeColor = System.Drawing.Color.White
        Me.RB_TF_995.Location = New System.Drawing.Point(1085, 30)
        Me.RB_TF_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_TF_995.Name = "RB_TF_995"
        Me.RB_TF_995.Size = New System.Drawing.Size(397, 29)
        Me.RB_TF_995.TabIndex = 2049
        Me.RB_TF_995.TabStop = True
        Me.RB_TF_995.Text = "TRANSFER FROM 995 BALANCE"
        Me.RB_TF_995.UseVisualStyleBackColor = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Enabled = False
        Me.Label45.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(521, 34)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(237, 20)
        Me.Label45.TabIndex = 2048
        Me.Label45.Text = "SAFE GOLD 18K BALANCE"
        '
        'T_TF_Safe_Gold_Balance_18K
        '
        Me.T_TF_Safe_Gold_Balance_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Safe_Gold_Balance_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Safe_Gold_Balance_18K.Enabled = False
        Me.T_TF_Safe_Gold_Balance_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Safe_Gold_Balance_18K.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Safe_Gold_Balance_18K.Location = New System.Drawing.Point(521, 57)
        Me.T_TF_Safe_Gold_Balance_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Safe_Gold_Balance_18K.Name = "T_TF_Safe_Gold_Balance_18K"
        Me.T_TF_Safe_Gold_Balance_18K.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Safe_Gold_Balance_18K.TabIndex = 2047
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(19, 374)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(284, 20)
        Me.Label44.TabIndex = 2046
        Me.Label44.Text = "EQUIV TRANSFER AMOUNT 18K"
        '
        'T_TF_Transfer_Amount_18K
        '
        Me.T_TF_Transfer_Amount_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Transfer_Amount_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Transfer_Amount_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Transfer_Amount_18K.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Transfer_Amount_18K.Location = New System.Drawing.Point(23, 397)
        Me.T_TF_Transfer_Amount_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Transfer_Amount_18K.Name = "T_TF_Transfer_Amount_18K"
        Me.T_TF_Transfer_Amount_18K.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Transfer_Amount_18K.TabIndex = 2045
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(523, 187)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(176, 20)
        Me.Label43.TabIndex = 2044
        Me.Label43.Text = "SUPPLIER 2 FILTER"
        '
        'T_TF_Supplier2_Filter
        '
        Me.T_TF_Supplier2_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Supplier2_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Supplier2_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Supplier2_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Supplier2_Filter.Location = New System.Drawing.Point(521, 210)
        Me.T_TF_Supplier2_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Supplier2_Filter.Name = "T_TF_Supplier2_Filter"
        Me.T_TF_Supplier2_Filter.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Supplier2_Filter.TabIndex = 2043
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(31, 187)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(172, 20)
        Me.Label42.TabIndex = 2042
        Me.Label42.Text = "SUPPLIER 1 FILTER"
        '
        'T_TF_Supplier1_Filter
        '
        Me.T_TF_Supplier1_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Supplier1_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Supplier1_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Supplier1_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Supplier1_Filter.Location = New System.Drawing.Point(29, 210)
        Me.T_TF_Supplier1_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Supplier1_Filter.Name = "T_TF_Supplier1_Filter"
        Me.T_TF_Supplier1_Filter.Size = New System.Drawing.Size(291, 26)
        Me.T_TF_Supplier1_Filter.TabIndex = 2041
        '
        'T_TF_Transfer_Notes
        '
        Me.T_TF_Transfer_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Transfer_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Transfer_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Transfer_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Transfer_Notes.Location = New System.Drawing.Point(521, 397)
        Me.T_TF_Transfer_Notes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Transfer_Notes.Multiline = True
        Me.T_TF_Transfer_Notes.Name = "T_TF_Transfer_Notes"
        Me.T_TF_Transfer_Notes.Size = New System.Drawing.Size(533, 103)
        Me.T_TF_Transfer_Notes.TabIndex = 2040
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(517, 373)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(167, 20)
        Me.Label41.TabIndex = 2039
        Me.Label41.Text = "TRANSFER NOTES"
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Gray
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(22, 697)
        Me.Button22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(298, 87)
        Me.Button22.TabIndex = 2037
        Me.Button22.Text = "GIVE GOLD - FROM SUPPLIER 1 TO SUPPLIER 2"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Gray
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.Location = New System.Drawing.Point(521, 589)
        Me.Button21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(298, 87)
        Me.Button21.TabIndex = 2036
        Me.Button21.Text = "TRANSFER SUPPLIER 1 TO SAFE"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'L_Transfer_Amount_995
        '
        Me.L_Transfer_Amount_995.AutoSize = True
        Me.L_Transfer_Amount_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Transfer_Amount_995.ForeColor = System.Drawing.Color.Black
        Me.L_Transfer_Amount_995.Location = New System.Drawing.Point(19, 429)
        Me.L_Transfer_Amount_995.Name = "L_Transfer_Amount_995"
        Me.L_Transfer_Amount_995.Size = New System.Drawing.Size(225, 20)
        Me.L_Transfer_Amount_995.TabIndex = 2035
        Me.L_Transfer_Amount_995.Text = "TRANSFER AMOUNT 995"
        '
        'T_TF_Transfer_Amount
        '
        Me.T_TF_Transfer_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Transfer_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Transfer_Amount.Location = New System.Drawing.Point(23, 452)
        Me.T_TF_Transfer_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Transfer_Amount.Name = "T_TF_Transfer_Amount"
        Me.T_TF_Transfer_Amount.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Transfer_Amount.TabIndex = 2034
        '
        'B_TF_Safe_Supp1
        '
        Me.B_TF_Safe_Supp1.BackColor = System.Drawing.Color.Gray
        Me.B_TF_Safe_Supp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_TF_Safe_Supp1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_TF_Safe_Supp1.FlatAppearance.BorderSize = 0
        Me.B_TF_Safe_Supp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_TF_Safe_Supp1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_TF_Safe_Supp1.ForeColor = System.Drawing.Color.White
        Me.B_TF_Safe_Supp1.Location = New System.Drawing.Point(22, 589)
        Me.B_TF_Safe_Supp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_TF_Safe_Supp1.Name = "B_TF_Safe_Supp1"
        Me.B_TF_Safe_Supp1.Size = New System.Drawing.Size(298, 87)
        Me.B_TF_Safe_Supp1.TabIndex = 2033
        Me.B_TF_Safe_Supp1.Text = "TRANSFER SAFE TO SUPPLIER 1"
        Me.B_TF_Safe_Supp1.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(523, 240)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 20)
        Me.Label23.TabIndex = 2032
        Me.Label23.Text = "SUPPLIER / EMPLOYEE 2"
        '
        'CB_TF_Supplier2
        '
        Me.CB_TF_Supplier2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_TF_Supplier2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_TF_Supplier2.ForeColor = System.Drawing.Color.Black
        Me.CB_TF_Supplier2.FormattingEnabled = True
        Me.CB_TF_Supplier2.Location = New System.Drawing.Point(521, 264)
        Me.CB_TF_Supplier2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_TF_Supplier2.Name = "CB_TF_Supplier2"
        Me.CB_TF_Supplier2.Size = New System.Drawing.Size(297, 28)
        Me.CB_TF_Supplier2.TabIndex = 2031
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(25, 240)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(220, 20)
        Me.Label22.TabIndex = 2030
        Me.Label22.Text = "SUPPLIER / EMPLOYEE 1"
        '
        'CB_TF_Supplier1
        '
        Me.CB_TF_Supplier1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_TF_Supplier1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_TF_Supplier1.ForeColor = System.Drawing.Color.Black
        Me.CB_TF_Supplier1.FormattingEnabled = True
        Me.CB_TF_Supplier1.Location = New System.Drawing.Point(23, 264)
        Me.CB_TF_Supplier1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_TF_Supplier1.Name = "CB_TF_Supplier1"
        Me.CB_TF_Supplier1.Size = New System.Drawing.Size(297, 28)
        Me.CB_TF_Supplier1.TabIndex = 2029
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Gray
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(521, 687)
        Me.Button19.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(298, 87)
        Me.Button19.TabIndex = 2027
        Me.Button19.Text = "BACK"
        Me.Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button19.UseCompatibleTextRendering = True
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Enabled = False
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(21, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(240, 20)
        Me.Label21.TabIndex = 1853
        Me.Label21.Text = "SAFE GOLD 995 BALANCE"
        '
        'T_TF_Safe_Gold_Balance_995
        '
        Me.T_TF_Safe_Gold_Balance_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Safe_Gold_Balance_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Safe_Gold_Balance_995.Enabled = False
        Me.T_TF_Safe_Gold_Balance_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Safe_Gold_Balance_995.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Safe_Gold_Balance_995.Location = New System.Drawing.Point(18, 57)
        Me.T_TF_Safe_Gold_Balance_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Safe_Gold_Balance_995.Name = "T_TF_Safe_Gold_Balance_995"
        Me.T_TF_Safe_Gold_Balance_995.Size = New System.Drawing.Size(301, 26)
        Me.T_TF_Safe_Gold_Balance_995.TabIndex = 1852
        '
        'TP_Warehouse_Funds_Adjustment
        '
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.Button23)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.RB_WF_Secondary)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.RB_WF_Main)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.T_WF_Updated_Amount)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.Label24)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.B_WF_Deduct)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.B_WF_Add)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.T_WF_WAREHOUSE)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.Label20)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.T_WF_Remarks)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.Label3)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.T_WF_Balance_Secondary)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.L_WF_SECONDARY)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.T_WF_Balance_Main)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.L_WF_MAIN)
        Me.TP_Warehouse_Funds_Adjustment.Controls.Add(Me.DG_WF)
        Me.TP_Warehouse_Funds_Adjustment.Location = New System.Drawing.Point(4, 29)
        Me.TP_Warehouse_Funds_Adjustment.Name = "TP_Warehouse_Funds_Adjustment"
        Me.TP_Warehouse_Funds_Adjustment.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Warehouse_Funds_Adjustment.Size = New System.Drawing.Size(1519, 831)
        Me.TP_Warehouse_Funds_Adjustment.TabIndex = 6
        Me.TP_Warehouse_Funds_Adjustment.Text = "Warehouse Funds Adjustment"
        Me.TP_Warehouse_Funds_Adjustment.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Gray
        Me.Button23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button23.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button23.FlatAppearance.BorderSize = 0
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(884, 547)
        Me.Button23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(215, 58)
        Me.Button23.TabIndex = 1949
        Me.Button23.Text = "BACK"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'RB_WF_Secondary
        '
        Me.RB_WF_Secondary.AutoSize = True
        Me.RB_WF_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_WF_Secondary.ForeColor = System.Drawing.Color.Black
        Me.RB_WF_Secondary.Location = New System.Drawing.Point(261, 462)
        Me.RB_WF_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_WF_Secondary.Name = "RB_WF_Secondary"
        Me.RB_WF_Secondary.Size = New System.Drawing.Size(232, 24)
        Me.RB_WF_Secondary.TabIndex = 1948
        Me.RB_WF_Secondary.Text = "SECONDARY BALANCE"
        Me.RB_WF_Secondary.UseVisualStyleBackColor = True
        '
        'RB_WF_Main
        '
        Me.RB_WF_Main.AutoSize = True
        Me.RB_WF_Main.Checked = True
        Me.RB_WF_Main.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_WF_Main.ForeColor = System.Drawing.Color.Black
        Me.RB_WF_Main.Location = New System.Drawing.Point(29, 462)
        Me.RB_WF_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_WF_Main.Name = "RB_WF_Main"
        Me.RB_WF_Main.Size = New System.Drawing.Size(168, 24)
        Me.RB_WF_Main.TabIndex = 1947
        Me.RB_WF_Main.TabStop = True
        Me.RB_WF_Main.Text = "MAIN BALANCE"
        Me.RB_WF_Main.UseVisualStyleBackColor = True
        '
        'T_WF_Updated_Amount
        '
        Me.T_WF_Updated_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WF_Updated_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WF_Updated_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WF_Updated_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_WF_Updated_Amount.Location = New System.Drawing.Point(557, 462)
        Me.T_WF_Updated_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WF_Updated_Amount.Name = "T_WF_Updated_Amount"
        Me.T_WF_Updated_Amount.Size = New System.Drawing.Size(174, 26)
        Me.T_WF_Updated_Amount.TabIndex = 196
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(553, 438)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(175, 20)
        Me.Label24.TabIndex = 197
        Me.Label24.Text = "UPDATED AMOUNT"
        '
        'B_WF_Deduct
        '
        Me.B_WF_Deduct.BackColor = System.Drawing.Color.Gray
        Me.B_WF_Deduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_WF_Deduct.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_WF_Deduct.FlatAppearance.BorderSize = 0
        Me.B_WF_Deduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_WF_Deduct.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_WF_Deduct.ForeColor = System.Drawing.Color.White
        Me.B_WF_Deduct.Location = New System.Drawing.Point(507, 547)
        Me.B_WF_Deduct.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_WF_Deduct.Name = "B_WF_Deduct"
        Me.B_WF_Deduct.Size = New System.Drawing.Size(215, 58)
        Me.B_WF_Deduct.TabIndex = 195
        Me.B_WF_Deduct.Text = "DEDUCT"
        Me.B_WF_Deduct.UseVisualStyleBackColor = True
        '
        'B_WF_Add
        '
        Me.B_WF_Add.BackColor = System.Drawing.Color.Gray
        Me.B_WF_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_WF_Add.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_WF_Add.FlatAppearance.BorderSize = 0
        Me.B_WF_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_WF_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_WF_Add.ForeColor = System.Drawing.Color.White
        Me.B_WF_Add.Location = New System.Drawing.Point(29, 556)
        Me.B_WF_Add.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_WF_Add.Name = "B_WF_Add"
        Me.B_WF_Add.Size = New System.Drawing.Size(215, 58)
        Me.B_WF_Add.TabIndex = 194
        Me.B_WF_Add.Text = "ADD"
        Me.B_WF_Add.UseVisualStyleBackColor = True
        '
        'T_WF_WAREHOUSE
        '
        Me.T_WF_WAREHOUSE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WF_WAREHOUSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WF_WAREHOUSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WF_WAREHOUSE.ForeColor = System.Drawing.Color.Black
        Me.T_WF_WAREHOUSE.Location = New System.Drawing.Point(28, 308)
        Me.T_WF_WAREHOUSE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WF_WAREHOUSE.Name = "T_WF_WAREHOUSE"
        Me.T_WF_WAREHOUSE.Size = New System.Drawing.Size(216, 26)
        Me.T_WF_WAREHOUSE.TabIndex = 192
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(24, 284)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(124, 20)
        Me.Label20.TabIndex = 193
        Me.Label20.Text = "WAREHOUSE"
        '
        'T_WF_Remarks
        '
        Me.T_WF_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WF_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WF_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WF_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_WF_Remarks.Location = New System.Drawing.Point(28, 376)
        Me.T_WF_Remarks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WF_Remarks.Multiline = True
        Me.T_WF_Remarks.Name = "T_WF_Remarks"
        Me.T_WF_Remarks.Size = New System.Drawing.Size(703, 36)
        Me.T_WF_Remarks.TabIndex = 190
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 352)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 20)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "ADJUSTMENT REMARKS"
        '
        'T_WF_Balance_Secondary
        '
        Me.T_WF_Balance_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WF_Balance_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WF_Balance_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WF_Balance_Secondary.ForeColor = System.Drawing.Color.Black
        Me.T_WF_Balance_Secondary.Location = New System.Drawing.Point(507, 308)
        Me.T_WF_Balance_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WF_Balance_Secondary.Name = "T_WF_Balance_Secondary"
        Me.T_WF_Balance_Secondary.Size = New System.Drawing.Size(224, 26)
        Me.T_WF_Balance_Secondary.TabIndex = 188
        '
        'L_WF_SECONDARY
        '
        Me.L_WF_SECONDARY.AutoSize = True
        Me.L_WF_SECONDARY.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WF_SECONDARY.ForeColor = System.Drawing.Color.Black
        Me.L_WF_SECONDARY.Location = New System.Drawing.Point(503, 284)
        Me.L_WF_SECONDARY.Name = "L_WF_SECONDARY"
        Me.L_WF_SECONDARY.Size = New System.Drawing.Size(211, 20)
        Me.L_WF_SECONDARY.TabIndex = 189
        Me.L_WF_SECONDARY.Text = "BALANCE SECONDARY"
        '
        'T_WF_Balance_Main
        '
        Me.T_WF_Balance_Main.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WF_Balance_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WF_Balance_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_WF_Balance_Main.ForeColor = System.Drawing.Color.Black
        Me.T_WF_Balance_Main.Location = New System.Drawing.Point(283, 308)
        Me.T_WF_Balance_Main.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_WF_Balance_Main.Name = "T_WF_Balance_Main"
        Me.T_WF_Balance_Main.Size = New System.Drawing.Size(174, 26)
        Me.T_WF_Balance_Main.TabIndex = 186
        '
        'L_WF_MAIN
        '
        Me.L_WF_MAIN.AutoSize = True
        Me.L_WF_MAIN.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_WF_MAIN.ForeColor = System.Drawing.Color.Black
        Me.L_WF_MAIN.Location = New System.Drawing.Point(279, 284)
        Me.L_WF_MAIN.Name = "L_WF_MAIN"
        Me.L_WF_MAIN.Size = New System.Drawing.Size(147, 20)
        Me.L_WF_MAIN.TabIndex = 187
        Me.L_WF_MAIN.Text = "BALANCE MAIN"
        '
        'DG_WF
        '
        Me.DG_WF.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_WF.BackgroundColor = System.Drawing.Color.White
        Me.DG_WF.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_WF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_WF.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_WF.DefaultCellStyle = DataGridViewCellStyle20
        Me.DG_WF.Location = New System.Drawing.Point(9, 7)
        Me.DG_WF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_WF.Name = "DG_WF"
        Me.DG_WF.RowHeadersVisible = False
        Me.DG_WF.RowHeadersWidth = 51
        Me.DG_WF.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_WF.Size = New System.Drawing.Size(883, 239)
        Me.DG_WF.TabIndex = 175
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'DG_Temp
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle15
        Me.DG_Temp.Location = New System.Drawing.Point(518, 874)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(216, 30)
        Me.DG_Temp.TabIndex = 59
        Me.DG_Temp.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(1264, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 2058
        Me.Label19.Text = "Purity Control"
        '
        'T_TR_Purity_A
        '
        Me.T_TR_Purity_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_Purity_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_Purity_A.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_Purity_A.ForeColor = System.Drawing.Color.Black
        Me.T_TR_Purity_A.Location = New System.Drawing.Point(1152, 33)
        Me.T_TR_Purity_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_Purity_A.Name = "T_TR_Purity_A"
        Me.T_TR_Purity_A.Size = New System.Drawing.Size(140, 28)
        Me.T_TR_Purity_A.TabIndex = 2057
        '
        'T_TR_Purity_B
        '
        Me.T_TR_Purity_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TR_Purity_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TR_Purity_B.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TR_Purity_B.ForeColor = System.Drawing.Color.Black
        Me.T_TR_Purity_B.Location = New System.Drawing.Point(1354, 33)
        Me.T_TR_Purity_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TR_Purity_B.Name = "T_TR_Purity_B"
        Me.T_TR_Purity_B.Size = New System.Drawing.Size(140, 28)
        Me.T_TR_Purity_B.TabIndex = 2059
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(1315, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 20)
        Me.Label26.TabIndex = 2060
        Me.Label26.Text = "/"
        '
        'Frm_Setup_Funds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1566, 881)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.TC_Funds)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Setup_Funds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Funds Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Funds.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.GP_Warehouses.ResumeLayout(False)
        CType(Me.DG_Warehouses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TP_Transfers.ResumeLayout(False)
        Me.TP_Transfers.PerformLayout()
        Me.P_Warehouse_Transfers.ResumeLayout(False)
        Me.P_Warehouse_Transfers.PerformLayout()
        Me.TP_Adjustment.ResumeLayout(False)
        Me.TP_Adjustment.PerformLayout()
        Me.P_Warehouse.ResumeLayout(False)
        Me.P_Warehouse.PerformLayout()
        Me.TP_Cheques_Bank.ResumeLayout(False)
        Me.TP_Cheques_Bank.PerformLayout()
        Me.TP_Gold_Stock_Update.ResumeLayout(False)
        Me.TP_Gold_Stock_Update.PerformLayout()
        Me.TP_Funds_Transfers.ResumeLayout(False)
        Me.TP_Funds_Transfers.PerformLayout()
        Me.TP_Warehouse_Funds_Adjustment.ResumeLayout(False)
        Me.TP_Warehouse_Funds_Adjustment.PerformLayout()
        CType(Me.DG_WF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
