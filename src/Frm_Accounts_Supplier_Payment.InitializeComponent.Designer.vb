Partial Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Supplier_Payment))
        Me.P_Cheque = New System.Windows.Forms.Panel()
        Me.DTP_Cash_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Bank = New System.Windows.Forms.ComboBox()
        Me.L_Cheque = New System.Windows.Forms.Label()
        Me.T_ChequeNum = New System.Windows.Forms.TextBox()
        Me.L_Bank = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.T_Account_USD = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.DG_PMT = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.L_Secondary_Currency = New System.Windows.Forms.Label()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.L_Main_Currency = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RB_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Cash = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Receipt_Number = New System.Windows.Forms.TextBox()
        Me.L_Balance_USD = New System.Windows.Forms.Label()
        Me.T_Account_Gold = New System.Windows.Forms.TextBox()
        Me.L_Balance_Gold = New System.Windows.Forms.Label()
        Me.P_Gold = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Amount_Gold = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.L_T_Gold = New System.Windows.Forms.Label()
        Me.RB_Cashier = New System.Windows.Forms.RadioButton()
        Me.RB_Safe = New System.Windows.Forms.RadioButton()
        Me.GB_Payment_Source = New System.Windows.Forms.GroupBox()
        Me.RB_Bank_Account = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Money_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Cash = New System.Windows.Forms.RadioButton()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Amount = New System.Windows.Forms.Label()
        Me.L_Source = New System.Windows.Forms.Label()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Cheque = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P_Bank_Account = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Account = New System.Windows.Forms.ComboBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.P_Manager = New System.Windows.Forms.Panel()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.L_Access_Card = New System.Windows.Forms.Label()
        Me.CB_Manager_Clearance = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Total_Bank = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Exchange_Rate = New System.Windows.Forms.TextBox()
        Me.L_Exchange_Rate = New System.Windows.Forms.Label()
        Me.CB_Print_Receipt = New System.Windows.Forms.CheckBox()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_Remaining = New System.Windows.Forms.TextBox()
        Me.T_Total_Remaining = New System.Windows.Forms.TextBox()
        Me.P_Cheque.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
        Me.P_Gold.SuspendLayout()
        Me.GB_Payment_Source.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.P_Barcode.SuspendLayout()
        Me.P_Bank_Account.SuspendLayout()
        Me.P_Manager.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Cheque
        '
        Me.P_Cheque.Controls.Add(Me.DTP_Cash_Date)
        Me.P_Cheque.Controls.Add(Me.Label4)
        Me.P_Cheque.Controls.Add(Me.CB_Bank)
        Me.P_Cheque.Controls.Add(Me.L_Cheque)
        Me.P_Cheque.Controls.Add(Me.T_ChequeNum)
        Me.P_Cheque.Controls.Add(Me.L_Bank)
        Me.P_Cheque.Location = New System.Drawing.Point(352, 402)
        Me.P_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Cheque.Name = "P_Cheque"
        Me.P_Cheque.Size = New System.Drawing.Size(1081, 90)
        Me.P_Cheque.TabIndex = 560
        Me.P_Cheque.Visible = False
        '
        'DTP_Cash_Date
        '
        Me.DTP_Cash_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Cash_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Cash_Date.Location = New System.Drawing.Point(672, 34)
        Me.DTP_Cash_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Cash_Date.Name = "DTP_Cash_Date"
        Me.DTP_Cash_Date.Size = New System.Drawing.Size(187, 26)
        Me.DTP_Cash_Date.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(666, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 20)
        Me.Label4.TabIndex = 221
        Me.Label4.Text = "CASH DATE"
        '
        'CB_Bank
        '
        Me.CB_Bank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Bank.ForeColor = System.Drawing.Color.Black
        Me.CB_Bank.FormattingEnabled = True
        Me.CB_Bank.Location = New System.Drawing.Point(291, 36)
        Me.CB_Bank.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Bank.Name = "CB_Bank"
        Me.CB_Bank.Size = New System.Drawing.Size(338, 28)
        Me.CB_Bank.TabIndex = 10
        '
        'L_Cheque
        '
        Me.L_Cheque.AutoSize = True
        Me.L_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cheque.ForeColor = System.Drawing.Color.Black
        Me.L_Cheque.Location = New System.Drawing.Point(23, 14)
        Me.L_Cheque.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Cheque.Name = "L_Cheque"
        Me.L_Cheque.Size = New System.Drawing.Size(176, 20)
        Me.L_Cheque.TabIndex = 219
        Me.L_Cheque.Text = "CHEQUES NUMBER"
        '
        'T_ChequeNum
        '
        Me.T_ChequeNum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_ChequeNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_ChequeNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ChequeNum.ForeColor = System.Drawing.Color.Black
        Me.T_ChequeNum.Location = New System.Drawing.Point(27, 38)
        Me.T_ChequeNum.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_ChequeNum.Name = "T_ChequeNum"
        Me.T_ChequeNum.Size = New System.Drawing.Size(227, 26)
        Me.T_ChequeNum.TabIndex = 9
        '
        'L_Bank
        '
        Me.L_Bank.AutoSize = True
        Me.L_Bank.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bank.ForeColor = System.Drawing.Color.Black
        Me.L_Bank.Location = New System.Drawing.Point(285, 11)
        Me.L_Bank.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Bank.Name = "L_Bank"
        Me.L_Bank.Size = New System.Drawing.Size(116, 20)
        Me.L_Bank.TabIndex = 220
        Me.L_Bank.Text = "BANK NAME"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(637, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.TabIndex = 557
        Me.Label2.Text = "ENTRY DATE"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(634, 34)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(175, 26)
        Me.DTP_Entry_Date.TabIndex = 556
        '
        'T_Total_USD
        '
        Me.T_Total_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.Location = New System.Drawing.Point(18, 840)
        Me.T_Total_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(209, 26)
        Me.T_Total_USD.TabIndex = 554
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(15, 816)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(135, 20)
        Me.Label17.TabIndex = 553
        Me.Label17.Text = "TOTAL MONEY"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1263, 495)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 30)
        Me.DG_TEMP.TabIndex = 549
        Me.DG_TEMP.Visible = False
        '
        'T_Account_USD
        '
        Me.T_Account_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Account_USD.Location = New System.Drawing.Point(9, 34)
        Me.T_Account_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account_USD.Name = "T_Account_USD"
        Me.T_Account_USD.Size = New System.Drawing.Size(210, 26)
        Me.T_Account_USD.TabIndex = 543
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(255, 74)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 20)
        Me.Label10.TabIndex = 542
        Me.Label10.Text = "SUPPLIER ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(259, 98)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(251, 26)
        Me.T_S_ID.TabIndex = 541
        '
        'DG_PMT
        '
        Me.DG_PMT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_PMT.BackgroundColor = System.Drawing.Color.White
        Me.DG_PMT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PMT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_PMT.DefaultCellStyle = DataGridViewCellStyle10
        Me.DG_PMT.Location = New System.Drawing.Point(16, 592)
        Me.DG_PMT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_PMT.Name = "DG_PMT"
        Me.DG_PMT.RowHeadersVisible = False
        Me.DG_PMT.RowHeadersWidth = 57
        Me.DG_PMT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PMT.Size = New System.Drawing.Size(966, 208)
        Me.DG_PMT.TabIndex = 530
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 68
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1201, 495)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(53, 30)
        Me.DG_Drop.TabIndex = 540
        Me.DG_Drop.Visible = False
        '
        'P1
        '
        Me.P1.Controls.Add(Me.L_Secondary_Currency)
        Me.P1.Controls.Add(Me.T_Amount_LBP)
        Me.P1.Controls.Add(Me.L_Main_Currency)
        Me.P1.Controls.Add(Me.Label12)
        Me.P1.Controls.Add(Me.T_AMOUNT_usd)
        Me.P1.Controls.Add(Me.Label3)
        Me.P1.Location = New System.Drawing.Point(352, 159)
        Me.P1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(696, 133)
        Me.P1.TabIndex = 539
        '
        'L_Secondary_Currency
        '
        Me.L_Secondary_Currency.AutoSize = True
        Me.L_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Currency.Location = New System.Drawing.Point(282, 79)
        Me.L_Secondary_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Secondary_Currency.Name = "L_Secondary_Currency"
        Me.L_Secondary_Currency.Size = New System.Drawing.Size(43, 20)
        Me.L_Secondary_Currency.TabIndex = 350
        Me.L_Secondary_Currency.Text = "LBP"
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_LBP.Location = New System.Drawing.Point(282, 103)
        Me.T_Amount_LBP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(347, 26)
        Me.T_Amount_LBP.TabIndex = 7
        '
        'L_Main_Currency
        '
        Me.L_Main_Currency.AutoSize = True
        Me.L_Main_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Currency.Location = New System.Drawing.Point(274, 14)
        Me.L_Main_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Main_Currency.Name = "L_Main_Currency"
        Me.L_Main_Currency.Size = New System.Drawing.Size(46, 20)
        Me.L_Main_Currency.TabIndex = 346
        Me.L_Main_Currency.Text = "USD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(485, -52)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 29)
        Me.Label12.TabIndex = 345
        Me.Label12.Text = "Account"
        Me.Label12.Visible = False
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_usd.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(282, 35)
        Me.T_AMOUNT_usd.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(351, 26)
        Me.T_AMOUNT_usd.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 20)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "AMOUNT MONEY"
        '
        'RB_Cheque
        '
        Me.RB_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cheque.ForeColor = System.Drawing.Color.Black
        Me.RB_Cheque.Location = New System.Drawing.Point(9, 70)
        Me.RB_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cheque.Name = "RB_Cheque"
        Me.RB_Cheque.Size = New System.Drawing.Size(315, 24)
        Me.RB_Cheque.TabIndex = 538
        Me.RB_Cheque.Text = "CHEQUES"
        Me.RB_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Cash
        '
        Me.RB_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cash.Checked = True
        Me.RB_Cash.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cash.ForeColor = System.Drawing.Color.Black
        Me.RB_Cash.Location = New System.Drawing.Point(9, 33)
        Me.RB_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cash.Name = "RB_Cash"
        Me.RB_Cash.Size = New System.Drawing.Size(315, 24)
        Me.RB_Cash.TabIndex = 537
        Me.RB_Cash.TabStop = True
        Me.RB_Cash.Text = "CASH"
        Me.RB_Cash.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(640, 74)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 20)
        Me.Label7.TabIndex = 536
        Me.Label7.Text = "NAME"
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(634, 98)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(5)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(359, 26)
        Me.T_NAME.TabIndex = 535
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(5, 74)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 20)
        Me.Label6.TabIndex = 534
        Me.Label6.Text = "PAYMENT #"
        '
        'T_Receipt_Number
        '
        Me.T_Receipt_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Receipt_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Receipt_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Receipt_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Receipt_Number.Location = New System.Drawing.Point(9, 98)
        Me.T_Receipt_Number.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Receipt_Number.Name = "T_Receipt_Number"
        Me.T_Receipt_Number.Size = New System.Drawing.Size(210, 26)
        Me.T_Receipt_Number.TabIndex = 533
        '
        'L_Balance_USD
        '
        Me.L_Balance_USD.AutoSize = True
        Me.L_Balance_USD.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.L_Balance_USD.Location = New System.Drawing.Point(11, 12)
        Me.L_Balance_USD.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance_USD.Name = "L_Balance_USD"
        Me.L_Balance_USD.Size = New System.Drawing.Size(189, 20)
        Me.L_Balance_USD.TabIndex = 532
        Me.L_Balance_USD.Text = "ACCOUNT BALANCE"
        '
        'T_Account_Gold
        '
        Me.T_Account_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Gold.Location = New System.Drawing.Point(259, 34)
        Me.T_Account_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account_Gold.Name = "T_Account_Gold"
        Me.T_Account_Gold.Size = New System.Drawing.Size(251, 26)
        Me.T_Account_Gold.TabIndex = 564
        '
        'L_Balance_Gold
        '
        Me.L_Balance_Gold.AutoSize = True
        Me.L_Balance_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Balance_Gold.Location = New System.Drawing.Point(259, 12)
        Me.L_Balance_Gold.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance_Gold.Name = "L_Balance_Gold"
        Me.L_Balance_Gold.Size = New System.Drawing.Size(245, 20)
        Me.L_Balance_Gold.TabIndex = 563
        Me.L_Balance_Gold.Text = "ACCOUNT BALANCE GOLD"
        '
        'P_Gold
        '
        Me.P_Gold.Controls.Add(Me.Label13)
        Me.P_Gold.Controls.Add(Me.Label14)
        Me.P_Gold.Controls.Add(Me.T_Amount_Gold)
        Me.P_Gold.Controls.Add(Me.Label15)
        Me.P_Gold.Location = New System.Drawing.Point(352, 305)
        Me.P_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Gold.Name = "P_Gold"
        Me.P_Gold.Size = New System.Drawing.Size(696, 89)
        Me.P_Gold.TabIndex = 534
        Me.P_Gold.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(282, 11)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 346
        Me.Label13.Text = "GOLD"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(485, -52)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 29)
        Me.Label14.TabIndex = 345
        Me.Label14.Text = "Account"
        Me.Label14.Visible = False
        '
        'T_Amount_Gold
        '
        Me.T_Amount_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_Gold.Location = New System.Drawing.Point(287, 35)
        Me.T_Amount_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount_Gold.Name = "T_Amount_Gold"
        Me.T_Amount_Gold.Size = New System.Drawing.Size(342, 26)
        Me.T_Amount_Gold.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(11, 4)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 20)
        Me.Label15.TabIndex = 214
        Me.Label15.Text = "AMOUNT (G)"
        '
        'RB_Gold
        '
        Me.RB_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Gold.Location = New System.Drawing.Point(9, 107)
        Me.RB_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(315, 24)
        Me.RB_Gold.TabIndex = 535
        Me.RB_Gold.Text = "GOLD ACCOUNT - GOLD"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.Location = New System.Drawing.Point(523, 840)
        Me.T_Total_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(197, 26)
        Me.T_Total_Gold.TabIndex = 566
        '
        'L_T_Gold
        '
        Me.L_T_Gold.AutoSize = True
        Me.L_T_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_T_Gold.Location = New System.Drawing.Point(519, 816)
        Me.L_T_Gold.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_T_Gold.Name = "L_T_Gold"
        Me.L_T_Gold.Size = New System.Drawing.Size(121, 20)
        Me.L_T_Gold.TabIndex = 565
        Me.L_T_Gold.Text = "TOTAL GOLD"
        '
        'RB_Cashier
        '
        Me.RB_Cashier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cashier.Checked = True
        Me.RB_Cashier.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cashier.ForeColor = System.Drawing.Color.Black
        Me.RB_Cashier.Location = New System.Drawing.Point(9, 60)
        Me.RB_Cashier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cashier.Name = "RB_Cashier"
        Me.RB_Cashier.Size = New System.Drawing.Size(315, 24)
        Me.RB_Cashier.TabIndex = 347
        Me.RB_Cashier.TabStop = True
        Me.RB_Cashier.Text = "PAY FROM CASHIER"
        Me.RB_Cashier.UseVisualStyleBackColor = True
        '
        'RB_Safe
        '
        Me.RB_Safe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Safe.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Safe.ForeColor = System.Drawing.Color.Black
        Me.RB_Safe.Location = New System.Drawing.Point(9, 25)
        Me.RB_Safe.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Safe.Name = "RB_Safe"
        Me.RB_Safe.Size = New System.Drawing.Size(315, 24)
        Me.RB_Safe.TabIndex = 346
        Me.RB_Safe.Text = "PAY FROM SAFE"
        Me.RB_Safe.UseVisualStyleBackColor = True
        '
        'GB_Payment_Source
        '
        Me.GB_Payment_Source.Controls.Add(Me.RB_Bank_Account)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Cashier)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Safe)
        Me.GB_Payment_Source.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GB_Payment_Source.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Payment_Source.Location = New System.Drawing.Point(9, 134)
        Me.GB_Payment_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Payment_Source.Name = "GB_Payment_Source"
        Me.GB_Payment_Source.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Payment_Source.Size = New System.Drawing.Size(334, 130)
        Me.GB_Payment_Source.TabIndex = 1891
        Me.GB_Payment_Source.TabStop = False
        Me.GB_Payment_Source.Text = "Payment Source"
        '
        'RB_Bank_Account
        '
        Me.RB_Bank_Account.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Bank_Account.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Bank_Account.ForeColor = System.Drawing.Color.Black
        Me.RB_Bank_Account.Location = New System.Drawing.Point(9, 98)
        Me.RB_Bank_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Bank_Account.Name = "RB_Bank_Account"
        Me.RB_Bank_Account.Size = New System.Drawing.Size(315, 24)
        Me.RB_Bank_Account.TabIndex = 349
        Me.RB_Bank_Account.Text = "PAY FROM BANK ACCOUNT"
        Me.RB_Bank_Account.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Money_Gold)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Cheque)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Gold)
        Me.GroupBox1.Controls.Add(Me.RB_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Cheque)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 272)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(334, 253)
        Me.GroupBox1.TabIndex = 1892
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Method"
        '
        'RB_Money_Gold
        '
        Me.RB_Money_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Money_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Money_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Money_Gold.Location = New System.Drawing.Point(7, 220)
        Me.RB_Money_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Money_Gold.Name = "RB_Money_Gold"
        Me.RB_Money_Gold.Size = New System.Drawing.Size(315, 24)
        Me.RB_Money_Gold.TabIndex = 541
        Me.RB_Money_Gold.Text = "CASH - PAY IN GOLD"
        Me.RB_Money_Gold.UseVisualStyleBackColor = True
        '
        'RB_Gold_Cheque
        '
        Me.RB_Gold_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Cheque.ForeColor = System.Drawing.Color.Black
        Me.RB_Gold_Cheque.Location = New System.Drawing.Point(9, 181)
        Me.RB_Gold_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gold_Cheque.Name = "RB_Gold_Cheque"
        Me.RB_Gold_Cheque.Size = New System.Drawing.Size(315, 24)
        Me.RB_Gold_Cheque.TabIndex = 540
        Me.RB_Gold_Cheque.Text = "GOLD ACCOUNT - CHEQUE"
        Me.RB_Gold_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Gold_Cash
        '
        Me.RB_Gold_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_Cash.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Cash.ForeColor = System.Drawing.Color.Black
        Me.RB_Gold_Cash.Location = New System.Drawing.Point(9, 144)
        Me.RB_Gold_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gold_Cash.Name = "RB_Gold_Cash"
        Me.RB_Gold_Cash.Size = New System.Drawing.Size(315, 24)
        Me.RB_Gold_Cash.TabIndex = 539
        Me.RB_Gold_Cash.Text = "GOLD ACCOUNT - CASH"
        Me.RB_Gold_Cash.UseVisualStyleBackColor = True
        '
        'P_Barcode
        '
        Me.P_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Barcode.Controls.Add(Me.L_Amount)
        Me.P_Barcode.Controls.Add(Me.L_Source)
        Me.P_Barcode.Controls.Add(Me.L_Reference)
        Me.P_Barcode.Controls.Add(Me.Label1)
        Me.P_Barcode.Location = New System.Drawing.Point(1489, 28)
        Me.P_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(405, 123)
        Me.P_Barcode.TabIndex = 1921
        Me.P_Barcode.Visible = False
        '
        'L_Amount
        '
        Me.L_Amount.AutoSize = True
        Me.L_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Amount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_Amount.Location = New System.Drawing.Point(17, 84)
        Me.L_Amount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Amount.Name = "L_Amount"
        Me.L_Amount.Size = New System.Drawing.Size(113, 31)
        Me.L_Amount.TabIndex = 350
        Me.L_Amount.Text = "Amount"
        '
        'L_Source
        '
        Me.L_Source.AutoSize = True
        Me.L_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Source.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_Source.Location = New System.Drawing.Point(17, 6)
        Me.L_Source.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Source.Name = "L_Source"
        Me.L_Source.Size = New System.Drawing.Size(106, 31)
        Me.L_Source.TabIndex = 349
        Me.L_Source.Text = "Source"
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Reference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L_Reference.Location = New System.Drawing.Point(17, 44)
        Me.L_Reference.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Size = New System.Drawing.Size(267, 31)
        Me.L_Reference.TabIndex = 348
        Me.L_Reference.Text = "Reference_Number"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(485, -52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 29)
        Me.Label1.TabIndex = 345
        Me.Label1.Text = "Account"
        Me.Label1.Visible = False
        '
        'T_Total_Cheque
        '
        Me.T_Total_Cheque.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cheque.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cheque.Location = New System.Drawing.Point(277, 840)
        Me.T_Total_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cheque.Name = "T_Total_Cheque"
        Me.T_Total_Cheque.Size = New System.Drawing.Size(212, 26)
        Me.T_Total_Cheque.TabIndex = 1923
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(277, 816)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 20)
        Me.Label9.TabIndex = 1922
        Me.Label9.Text = "TOTAL CHEQUES"
        '
        'P_Bank_Account
        '
        Me.P_Bank_Account.Controls.Add(Me.Label11)
        Me.P_Bank_Account.Controls.Add(Me.Label16)
        Me.P_Bank_Account.Controls.Add(Me.CB_Account)
        Me.P_Bank_Account.Location = New System.Drawing.Point(352, 495)
        Me.P_Bank_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Bank_Account.Name = "P_Bank_Account"
        Me.P_Bank_Account.Size = New System.Drawing.Size(696, 94)
        Me.P_Bank_Account.TabIndex = 1924
        Me.P_Bank_Account.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(485, -52)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 29)
        Me.Label11.TabIndex = 345
        Me.Label11.Text = "Account"
        Me.Label11.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(288, 13)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(153, 20)
        Me.Label16.TabIndex = 1942
        Me.Label16.Text = "BANK ACCOUNT"
        '
        'CB_Account
        '
        Me.CB_Account.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Account.ForeColor = System.Drawing.Color.Black
        Me.CB_Account.FormattingEnabled = True
        Me.CB_Account.Location = New System.Drawing.Point(291, 36)
        Me.CB_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Account.Name = "CB_Account"
        Me.CB_Account.Size = New System.Drawing.Size(338, 28)
        Me.CB_Account.TabIndex = 5
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1070, 901)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(287, 57)
        Me.B_Close1.TabIndex = 2011
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Save_Close
        '
        Me.B_Save_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_Close.FlatAppearance.BorderSize = 0
        Me.B_Save_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Close.ForeColor = System.Drawing.Color.White
        Me.B_Save_Close.Location = New System.Drawing.Point(1070, 811)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(287, 57)
        Me.B_Save_Close.TabIndex = 2010
        Me.B_Save_Close.Text = "SAVE && PRINT"
        Me.B_Save_Close.UseVisualStyleBackColor = False
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(1070, 508)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(287, 57)
        Me.B_Add.TabIndex = 2009
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(21, 959)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(962, 48)
        Me.T_Remarks.TabIndex = 18657
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(17, 929)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(95, 20)
        Me.Label18.TabIndex = 18656
        Me.Label18.Text = "REMARKS"
        '
        'P_Manager
        '
        Me.P_Manager.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Manager.Controls.Add(Me.T_Access_Card)
        Me.P_Manager.Controls.Add(Me.L_Access_Card)
        Me.P_Manager.Controls.Add(Me.CB_Manager_Clearance)
        Me.P_Manager.Controls.Add(Me.Label24)
        Me.P_Manager.Location = New System.Drawing.Point(1095, 168)
        Me.P_Manager.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Manager.Name = "P_Manager"
        Me.P_Manager.Size = New System.Drawing.Size(338, 124)
        Me.P_Manager.TabIndex = 18659
        '
        'T_Access_Card
        '
        Me.T_Access_Card.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Access_Card.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.T_Access_Card.Location = New System.Drawing.Point(23, 62)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(249, 26)
        Me.T_Access_Card.TabIndex = 1939
        Me.T_Access_Card.Visible = False
        '
        'L_Access_Card
        '
        Me.L_Access_Card.AutoSize = True
        Me.L_Access_Card.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.L_Access_Card.Location = New System.Drawing.Point(27, 38)
        Me.L_Access_Card.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Access_Card.Name = "L_Access_Card"
        Me.L_Access_Card.Size = New System.Drawing.Size(136, 20)
        Me.L_Access_Card.TabIndex = 1940
        Me.L_Access_Card.Text = "ACCESS CARD"
        Me.L_Access_Card.Visible = False
        '
        'CB_Manager_Clearance
        '
        Me.CB_Manager_Clearance.BackColor = System.Drawing.Color.Gray
        Me.CB_Manager_Clearance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Manager_Clearance.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Manager_Clearance.ForeColor = System.Drawing.Color.White
        Me.CB_Manager_Clearance.Location = New System.Drawing.Point(21, 7)
        Me.CB_Manager_Clearance.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Manager_Clearance.Name = "CB_Manager_Clearance"
        Me.CB_Manager_Clearance.Size = New System.Drawing.Size(295, 24)
        Me.CB_Manager_Clearance.TabIndex = 1894
        Me.CB_Manager_Clearance.Text = "MANAGER CLEARANCE"
        Me.CB_Manager_Clearance.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(485, -52)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 29)
        Me.Label24.TabIndex = 345
        Me.Label24.Text = "Account"
        Me.Label24.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1019, 70)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18684
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1010, 98)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18685
        '
        'T_Total_Bank
        '
        Me.T_Total_Bank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Bank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Bank.Enabled = False
        Me.T_Total_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Bank.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Bank.Location = New System.Drawing.Point(758, 840)
        Me.T_Total_Bank.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Bank.Name = "T_Total_Bank"
        Me.T_Total_Bank.Size = New System.Drawing.Size(225, 26)
        Me.T_Total_Bank.TabIndex = 18689
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(754, 816)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 20)
        Me.Label19.TabIndex = 18688
        Me.Label19.Text = "TOTAL BANK"
        '
        'T_Exchange_Rate
        '
        Me.T_Exchange_Rate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Exchange_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Exchange_Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exchange_Rate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Exchange_Rate.Location = New System.Drawing.Point(891, 33)
        Me.T_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Exchange_Rate.Name = "T_Exchange_Rate"
        Me.T_Exchange_Rate.Size = New System.Drawing.Size(320, 26)
        Me.T_Exchange_Rate.TabIndex = 18693
        Me.T_Exchange_Rate.Visible = False
        '
        'L_Exchange_Rate
        '
        Me.L_Exchange_Rate.AutoSize = True
        Me.L_Exchange_Rate.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Exchange_Rate.ForeColor = System.Drawing.Color.Black
        Me.L_Exchange_Rate.Location = New System.Drawing.Point(887, 9)
        Me.L_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Exchange_Rate.Name = "L_Exchange_Rate"
        Me.L_Exchange_Rate.Size = New System.Drawing.Size(328, 20)
        Me.L_Exchange_Rate.TabIndex = 18692
        Me.L_Exchange_Rate.Text = "SECONDARY CURR EXCHANGE RATE"
        Me.L_Exchange_Rate.Visible = False
        '
        'CB_Print_Receipt
        '
        Me.CB_Print_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Receipt.Checked = True
        Me.CB_Print_Receipt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Print_Receipt.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Receipt.Location = New System.Drawing.Point(1070, 758)
        Me.CB_Print_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Receipt.Name = "CB_Print_Receipt"
        Me.CB_Print_Receipt.Size = New System.Drawing.Size(287, 24)
        Me.CB_Print_Receipt.TabIndex = 18695
        Me.CB_Print_Receipt.Text = "PRINT RECEIPT"
        Me.CB_Print_Receipt.UseVisualStyleBackColor = True
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(1070, 717)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(287, 24)
        Me.CB_Print_A4.TabIndex = 18694
        Me.CB_Print_A4.Text = "PRINT A4"
        Me.CB_Print_A4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(754, 885)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 20)
        Me.Label5.TabIndex = 18698
        Me.Label5.Text = "Total Gold Remaining"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(519, 885)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(147, 20)
        Me.Label8.TabIndex = 18696
        Me.Label8.Text = "Total Remaining"
        '
        'T_Total_Gold_Remaining
        '
        Me.T_Total_Gold_Remaining.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_Remaining.Enabled = False
        Me.T_Total_Gold_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_Remaining.Location = New System.Drawing.Point(757, 909)
        Me.T_Total_Gold_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_Remaining.Name = "T_Total_Gold_Remaining"
        Me.T_Total_Gold_Remaining.Size = New System.Drawing.Size(225, 26)
        Me.T_Total_Gold_Remaining.TabIndex = 18700
        '
        'T_Total_Remaining
        '
        Me.T_Total_Remaining.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Remaining.Enabled = False
        Me.T_Total_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Remaining.Location = New System.Drawing.Point(523, 909)
        Me.T_Total_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Remaining.Name = "T_Total_Remaining"
        Me.T_Total_Remaining.Size = New System.Drawing.Size(197, 26)
        Me.T_Total_Remaining.TabIndex = 18701
        '
        'Frm_Accounts_Supplier_Payment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1565, 1052)
        Me.Controls.Add(Me.T_Total_Remaining)
        Me.Controls.Add(Me.T_Total_Gold_Remaining)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Print_Receipt)
        Me.Controls.Add(Me.CB_Print_A4)
        Me.Controls.Add(Me.T_Exchange_Rate)
        Me.Controls.Add(Me.L_Exchange_Rate)
        Me.Controls.Add(Me.P_Gold)
        Me.Controls.Add(Me.T_Total_Bank)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.P_Manager)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.P_Bank_Account)
        Me.Controls.Add(Me.T_Total_Cheque)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB_Payment_Source)
        Me.Controls.Add(Me.T_Total_Gold)
        Me.Controls.Add(Me.L_T_Gold)
        Me.Controls.Add(Me.T_Account_Gold)
        Me.Controls.Add(Me.L_Balance_Gold)
        Me.Controls.Add(Me.P_Cheque)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Total_USD)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Account_USD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.DG_PMT)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_NAME)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Receipt_Number)
        Me.Controls.Add(Me.L_Balance_USD)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Accounts_Supplier_Payment"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Supplier Payment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Cheque.ResumeLayout(False)
        Me.P_Cheque.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P_Gold.ResumeLayout(False)
        Me.P_Gold.PerformLayout()
        Me.GB_Payment_Source.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.P_Bank_Account.ResumeLayout(False)
        Me.P_Bank_Account.PerformLayout()
        Me.P_Manager.ResumeLayout(False)
        Me.P_Manager.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
