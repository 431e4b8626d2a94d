Partial Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Client_Receipt_Voucher_995))
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.T_Account_USD = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_C_ID = New System.Windows.Forms.TextBox()
        Me.DG_PMT = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.L_Secondary_Currency = New System.Windows.Forms.Label()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.L_Main_Currency = New System.Windows.Forms.Label()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.RB_Cash = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Client_NAME = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Receipt_Number = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.RB_Credit_Card = New System.Windows.Forms.RadioButton()
        Me.P_Cheque = New System.Windows.Forms.Panel()
        Me.DTP_Cash_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Bank = New System.Windows.Forms.ComboBox()
        Me.L_Cheque = New System.Windows.Forms.Label()
        Me.T_ChequeNum = New System.Windows.Forms.TextBox()
        Me.L_Bank = New System.Windows.Forms.Label()
        Me.RB_Cheque = New System.Windows.Forms.RadioButton()
        Me.P_Credit_Cards = New System.Windows.Forms.Panel()
        Me.CB_Card_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Total_Cheques = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.P_Card_Ending = New System.Windows.Forms.Panel()
        Me.T_Card_Number = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.T_Total_Remaining = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RB_Gold_995 = New System.Windows.Forms.RadioButton()
        Me.P_Gold = New System.Windows.Forms.Panel()
        Me.L_Gold_Amount = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Amount_Gold = New System.Windows.Forms.TextBox()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Account_995 = New System.Windows.Forms.TextBox()
        Me.L_995 = New System.Windows.Forms.Label()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.P_Manager = New System.Windows.Forms.Panel()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.L_Access_Card = New System.Windows.Forms.Label()
        Me.CB_Manager_Clearance = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Exchange_Rate = New System.Windows.Forms.TextBox()
        Me.L_Exchange_Rate = New System.Windows.Forms.Label()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.RB_Money_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Cash = New System.Windows.Forms.RadioButton()
        Me.P_Gold2 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_G_AMOUNT_DEDCUTED = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_G_AMOUNT = New System.Windows.Forms.TextBox()
        Me.T_Total_Gold_Remaining = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Add_To_18K_Gold_Funds = New System.Windows.Forms.CheckBox()
        Me.CB_Add_To_21K_Gold_Funds = New System.Windows.Forms.CheckBox()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
        Me.P_Cheque.SuspendLayout()
        Me.P_Credit_Cards.SuspendLayout()
        Me.P_Card_Ending.SuspendLayout()
        Me.P_Gold.SuspendLayout()
        Me.P_Manager.SuspendLayout()
        Me.P_Gold2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1390, 339)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 30)
        Me.DG_TEMP.TabIndex = 375
        Me.DG_TEMP.Visible = False
        '
        'T_Account_USD
        '
        Me.T_Account_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Account_USD.Location = New System.Drawing.Point(16, 37)
        Me.T_Account_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account_USD.Name = "T_Account_USD"
        Me.T_Account_USD.Size = New System.Drawing.Size(269, 26)
        Me.T_Account_USD.TabIndex = 368
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(311, 73)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 20)
        Me.Label10.TabIndex = 367
        Me.Label10.Text = "CLIENT ID"
        '
        'T_C_ID
        '
        Me.T_C_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_C_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_C_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_C_ID.ForeColor = System.Drawing.Color.Black
        Me.T_C_ID.Location = New System.Drawing.Point(311, 94)
        Me.T_C_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_C_ID.Name = "T_C_ID"
        Me.T_C_ID.Size = New System.Drawing.Size(243, 26)
        Me.T_C_ID.TabIndex = 366
        '
        'DG_PMT
        '
        Me.DG_PMT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_PMT.BackgroundColor = System.Drawing.Color.White
        Me.DG_PMT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PMT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_PMT.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_PMT.Location = New System.Drawing.Point(14, 430)
        Me.DG_PMT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_PMT.Name = "DG_PMT"
        Me.DG_PMT.RowHeadersVisible = False
        Me.DG_PMT.RowHeadersWidth = 57
        Me.DG_PMT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PMT.Size = New System.Drawing.Size(1094, 229)
        Me.DG_PMT.TabIndex = 346
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Delete Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1464, 339)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(53, 30)
        Me.DG_Drop.TabIndex = 364
        Me.DG_Drop.Visible = False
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
        'P1
        '
        Me.P1.Controls.Add(Me.L_Secondary_Currency)
        Me.P1.Controls.Add(Me.T_Amount_LBP)
        Me.P1.Controls.Add(Me.L_Main_Currency)
        Me.P1.Controls.Add(Me.Label12)
        Me.P1.Controls.Add(Me.T_AMOUNT_usd)
        Me.P1.Location = New System.Drawing.Point(311, 140)
        Me.P1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(261, 150)
        Me.P1.TabIndex = 362
        '
        'L_Secondary_Currency
        '
        Me.L_Secondary_Currency.AutoSize = True
        Me.L_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Currency.Location = New System.Drawing.Point(9, 80)
        Me.L_Secondary_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Secondary_Currency.Name = "L_Secondary_Currency"
        Me.L_Secondary_Currency.Size = New System.Drawing.Size(43, 20)
        Me.L_Secondary_Currency.TabIndex = 348
        Me.L_Secondary_Currency.Text = "LBP"
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_LBP.Location = New System.Drawing.Point(9, 104)
        Me.T_Amount_LBP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(227, 26)
        Me.T_Amount_LBP.TabIndex = 6
        '
        'L_Main_Currency
        '
        Me.L_Main_Currency.AutoSize = True
        Me.L_Main_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Currency.Location = New System.Drawing.Point(9, 15)
        Me.L_Main_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Main_Currency.Name = "L_Main_Currency"
        Me.L_Main_Currency.Size = New System.Drawing.Size(46, 20)
        Me.L_Main_Currency.TabIndex = 346
        Me.L_Main_Currency.Text = "USD"
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_usd.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(9, 38)
        Me.T_AMOUNT_usd.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(227, 26)
        Me.T_AMOUNT_usd.TabIndex = 5
        '
        'RB_Cash
        '
        Me.RB_Cash.BackColor = System.Drawing.Color.Gray
        Me.RB_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cash.Checked = True
        Me.RB_Cash.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cash.ForeColor = System.Drawing.Color.White
        Me.RB_Cash.Location = New System.Drawing.Point(16, 140)
        Me.RB_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cash.Name = "RB_Cash"
        Me.RB_Cash.Size = New System.Drawing.Size(271, 29)
        Me.RB_Cash.TabIndex = 358
        Me.RB_Cash.TabStop = True
        Me.RB_Cash.Text = "CASH"
        Me.RB_Cash.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(16, 73)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 20)
        Me.Label7.TabIndex = 357
        Me.Label7.Text = "NAME"
        '
        'T_Client_NAME
        '
        Me.T_Client_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_Client_NAME.Location = New System.Drawing.Point(16, 94)
        Me.T_Client_NAME.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Client_NAME.Name = "T_Client_NAME"
        Me.T_Client_NAME.Size = New System.Drawing.Size(269, 26)
        Me.T_Client_NAME.TabIndex = 356
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(600, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 20)
        Me.Label6.TabIndex = 355
        Me.Label6.Text = "RECEIPT #"
        '
        'T_Receipt_Number
        '
        Me.T_Receipt_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Receipt_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Receipt_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Receipt_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Receipt_Number.Location = New System.Drawing.Point(601, 36)
        Me.T_Receipt_Number.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Receipt_Number.Name = "T_Receipt_Number"
        Me.T_Receipt_Number.Size = New System.Drawing.Size(228, 26)
        Me.T_Receipt_Number.TabIndex = 354
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(189, 20)
        Me.Label1.TabIndex = 351
        Me.Label1.Text = "ACCOUNT BALANCE"
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Enabled = False
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(14, 702)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(217, 30)
        Me.T_Total.TabIndex = 509
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 674)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(135, 20)
        Me.Label17.TabIndex = 508
        Me.Label17.Text = "TOTAL MONEY"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(856, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.TabIndex = 524
        Me.Label2.Text = "ENTRY DATE"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(862, 37)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(230, 26)
        Me.DTP_Entry_Date.TabIndex = 523
        '
        'RB_Credit_Card
        '
        Me.RB_Credit_Card.BackColor = System.Drawing.Color.Gray
        Me.RB_Credit_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Credit_Card.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Credit_Card.ForeColor = System.Drawing.Color.White
        Me.RB_Credit_Card.Location = New System.Drawing.Point(16, 184)
        Me.RB_Credit_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Credit_Card.Name = "RB_Credit_Card"
        Me.RB_Credit_Card.Size = New System.Drawing.Size(271, 29)
        Me.RB_Credit_Card.TabIndex = 530
        Me.RB_Credit_Card.Text = "Credit Card / Transfer"
        Me.RB_Credit_Card.UseVisualStyleBackColor = False
        '
        'P_Cheque
        '
        Me.P_Cheque.Controls.Add(Me.DTP_Cash_Date)
        Me.P_Cheque.Controls.Add(Me.Label8)
        Me.P_Cheque.Controls.Add(Me.CB_Bank)
        Me.P_Cheque.Controls.Add(Me.L_Cheque)
        Me.P_Cheque.Controls.Add(Me.T_ChequeNum)
        Me.P_Cheque.Controls.Add(Me.L_Bank)
        Me.P_Cheque.Location = New System.Drawing.Point(297, 332)
        Me.P_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Cheque.Name = "P_Cheque"
        Me.P_Cheque.Size = New System.Drawing.Size(720, 90)
        Me.P_Cheque.TabIndex = 561
        Me.P_Cheque.Visible = False
        '
        'DTP_Cash_Date
        '
        Me.DTP_Cash_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Cash_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Cash_Date.Location = New System.Drawing.Point(533, 38)
        Me.DTP_Cash_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Cash_Date.Name = "DTP_Cash_Date"
        Me.DTP_Cash_Date.Size = New System.Drawing.Size(173, 26)
        Me.DTP_Cash_Date.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(529, 13)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(109, 20)
        Me.Label8.TabIndex = 221
        Me.Label8.Text = "CASH DATE"
        '
        'CB_Bank
        '
        Me.CB_Bank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Bank.ForeColor = System.Drawing.Color.Black
        Me.CB_Bank.FormattingEnabled = True
        Me.CB_Bank.Location = New System.Drawing.Point(278, 36)
        Me.CB_Bank.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Bank.Name = "CB_Bank"
        Me.CB_Bank.Size = New System.Drawing.Size(228, 28)
        Me.CB_Bank.TabIndex = 9
        '
        'L_Cheque
        '
        Me.L_Cheque.AutoSize = True
        Me.L_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cheque.ForeColor = System.Drawing.Color.Black
        Me.L_Cheque.Location = New System.Drawing.Point(23, 12)
        Me.L_Cheque.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Cheque.Name = "L_Cheque"
        Me.L_Cheque.Size = New System.Drawing.Size(165, 20)
        Me.L_Cheque.TabIndex = 219
        Me.L_Cheque.Text = "CHEQUE NUMBER"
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
        Me.T_ChequeNum.TabIndex = 8
        '
        'L_Bank
        '
        Me.L_Bank.AutoSize = True
        Me.L_Bank.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bank.ForeColor = System.Drawing.Color.Black
        Me.L_Bank.Location = New System.Drawing.Point(278, 12)
        Me.L_Bank.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Bank.Name = "L_Bank"
        Me.L_Bank.Size = New System.Drawing.Size(59, 20)
        Me.L_Bank.TabIndex = 220
        Me.L_Bank.Text = "BANK"
        '
        'RB_Cheque
        '
        Me.RB_Cheque.BackColor = System.Drawing.Color.Gray
        Me.RB_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cheque.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cheque.ForeColor = System.Drawing.Color.White
        Me.RB_Cheque.Location = New System.Drawing.Point(16, 227)
        Me.RB_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cheque.Name = "RB_Cheque"
        Me.RB_Cheque.Size = New System.Drawing.Size(271, 29)
        Me.RB_Cheque.TabIndex = 562
        Me.RB_Cheque.Text = "CHEQUES"
        Me.RB_Cheque.UseVisualStyleBackColor = False
        '
        'P_Credit_Cards
        '
        Me.P_Credit_Cards.Controls.Add(Me.CB_Card_Type)
        Me.P_Credit_Cards.Controls.Add(Me.Label9)
        Me.P_Credit_Cards.Controls.Add(Me.Label13)
        Me.P_Credit_Cards.Location = New System.Drawing.Point(575, 148)
        Me.P_Credit_Cards.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Credit_Cards.Name = "P_Credit_Cards"
        Me.P_Credit_Cards.Size = New System.Drawing.Size(266, 65)
        Me.P_Credit_Cards.TabIndex = 363
        '
        'CB_Card_Type
        '
        Me.CB_Card_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Card_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Card_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Card_Type.FormattingEnabled = True
        Me.CB_Card_Type.Location = New System.Drawing.Point(18, 30)
        Me.CB_Card_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Card_Type.Name = "CB_Card_Type"
        Me.CB_Card_Type.Size = New System.Drawing.Size(228, 28)
        Me.CB_Card_Type.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(22, 6)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(158, 20)
        Me.Label9.TabIndex = 348
        Me.Label9.Text = "Card Type / Bank"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(485, -52)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 29)
        Me.Label13.TabIndex = 345
        Me.Label13.Text = "Account"
        Me.Label13.Visible = False
        '
        'T_Total_Cheques
        '
        Me.T_Total_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cheques.Enabled = False
        Me.T_Total_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cheques.Location = New System.Drawing.Point(268, 702)
        Me.T_Total_Cheques.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cheques.Name = "T_Total_Cheques"
        Me.T_Total_Cheques.Size = New System.Drawing.Size(217, 30)
        Me.T_Total_Cheques.TabIndex = 1893
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(262, 674)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(156, 20)
        Me.Label11.TabIndex = 1892
        Me.Label11.Text = "TOTAL CHEQUES"
        '
        'P_Card_Ending
        '
        Me.P_Card_Ending.Controls.Add(Me.T_Card_Number)
        Me.P_Card_Ending.Controls.Add(Me.Label14)
        Me.P_Card_Ending.Controls.Add(Me.Label15)
        Me.P_Card_Ending.Location = New System.Drawing.Point(847, 149)
        Me.P_Card_Ending.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Card_Ending.Name = "P_Card_Ending"
        Me.P_Card_Ending.Size = New System.Drawing.Size(258, 65)
        Me.P_Card_Ending.TabIndex = 364
        Me.P_Card_Ending.Visible = False
        '
        'T_Card_Number
        '
        Me.T_Card_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Card_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Card_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Card_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Card_Number.Location = New System.Drawing.Point(15, 29)
        Me.T_Card_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Card_Number.Name = "T_Card_Number"
        Me.T_Card_Number.Size = New System.Drawing.Size(230, 26)
        Me.T_Card_Number.TabIndex = 349
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(15, 6)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(199, 20)
        Me.Label14.TabIndex = 348
        Me.Label14.Text = "CARD ENDING DIGITS"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(485, -52)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 29)
        Me.Label15.TabIndex = 345
        Me.Label15.Text = "Account"
        Me.Label15.Visible = False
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
        Me.B_Add.Location = New System.Drawing.Point(1157, 336)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(181, 57)
        Me.B_Add.TabIndex = 2007
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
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
        Me.B_Close1.Location = New System.Drawing.Point(1157, 798)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(181, 57)
        Me.B_Close1.TabIndex = 2010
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
        Me.B_Save_Close.Location = New System.Drawing.Point(1157, 708)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(181, 57)
        Me.B_Save_Close.TabIndex = 2009
        Me.B_Save_Close.Text = "SAVE && PRINT"
        Me.B_Save_Close.UseVisualStyleBackColor = False
        '
        'T_Total_Remaining
        '
        Me.T_Total_Remaining.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Remaining.Enabled = False
        Me.T_Total_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Remaining.Location = New System.Drawing.Point(786, 702)
        Me.T_Total_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Remaining.Name = "T_Total_Remaining"
        Me.T_Total_Remaining.Size = New System.Drawing.Size(217, 30)
        Me.T_Total_Remaining.TabIndex = 2012
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(782, 674)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(172, 20)
        Me.Label16.TabIndex = 2011
        Me.Label16.Text = "TOTAL REMAINING"
        '
        'RB_Gold_995
        '
        Me.RB_Gold_995.BackColor = System.Drawing.Color.Gray
        Me.RB_Gold_995.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_995.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_995.ForeColor = System.Drawing.Color.White
        Me.RB_Gold_995.Location = New System.Drawing.Point(16, 270)
        Me.RB_Gold_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gold_995.Name = "RB_Gold_995"
        Me.RB_Gold_995.Size = New System.Drawing.Size(271, 29)
        Me.RB_Gold_995.TabIndex = 2013
        Me.RB_Gold_995.Text = "GOLD ACOUNT - PAY IN GOLD"
        Me.RB_Gold_995.UseVisualStyleBackColor = False
        '
        'P_Gold
        '
        Me.P_Gold.Controls.Add(Me.L_Gold_Amount)
        Me.P_Gold.Controls.Add(Me.Label19)
        Me.P_Gold.Controls.Add(Me.T_Amount_Gold)
        Me.P_Gold.Location = New System.Drawing.Point(575, 217)
        Me.P_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Gold.Name = "P_Gold"
        Me.P_Gold.Size = New System.Drawing.Size(270, 65)
        Me.P_Gold.TabIndex = 2014
        Me.P_Gold.Visible = False
        '
        'L_Gold_Amount
        '
        Me.L_Gold_Amount.AutoSize = True
        Me.L_Gold_Amount.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Amount.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Amount.Location = New System.Drawing.Point(22, 6)
        Me.L_Gold_Amount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Gold_Amount.Name = "L_Gold_Amount"
        Me.L_Gold_Amount.Size = New System.Drawing.Size(177, 20)
        Me.L_Gold_Amount.TabIndex = 346
        Me.L_Gold_Amount.Text = "GOLD AMOUNT (G)"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(485, -52)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 29)
        Me.Label19.TabIndex = 345
        Me.Label19.Text = "Account"
        Me.Label19.Visible = False
        '
        'T_Amount_Gold
        '
        Me.T_Amount_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_Gold.Location = New System.Drawing.Point(26, 27)
        Me.T_Amount_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount_Gold.Name = "T_Amount_Gold"
        Me.T_Amount_Gold.Size = New System.Drawing.Size(228, 26)
        Me.T_Amount_Gold.TabIndex = 8
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold.Enabled = False
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.Location = New System.Drawing.Point(523, 702)
        Me.T_Total_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(217, 30)
        Me.T_Total_Gold.TabIndex = 2016
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(528, 674)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(121, 20)
        Me.Label21.TabIndex = 2015
        Me.Label21.Text = "TOTAL GOLD"
        '
        'T_Account_995
        '
        Me.T_Account_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_995.ForeColor = System.Drawing.Color.Black
        Me.T_Account_995.Location = New System.Drawing.Point(311, 36)
        Me.T_Account_995.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Account_995.Name = "T_Account_995"
        Me.T_Account_995.Size = New System.Drawing.Size(238, 26)
        Me.T_Account_995.TabIndex = 2018
        Me.T_Account_995.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_995
        '
        Me.L_995.AutoSize = True
        Me.L_995.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_995.ForeColor = System.Drawing.Color.Black
        Me.L_995.Location = New System.Drawing.Point(311, 11)
        Me.L_995.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_995.Name = "L_995"
        Me.L_995.Size = New System.Drawing.Size(227, 20)
        Me.L_995.TabIndex = 2017
        Me.L_995.Text = "ACCOUNT 995 BALANCE"
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1157, 584)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(181, 24)
        Me.CB_Send_SMS.TabIndex = 18652
        Me.CB_Send_SMS.Text = "SEND SMS      "
        Me.CB_Send_SMS.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(16, 822)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(1076, 49)
        Me.T_Remarks.TabIndex = 18655
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(12, 798)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 20)
        Me.Label23.TabIndex = 18654
        Me.Label23.Text = "REMARKS"
        '
        'CB_Print
        '
        Me.CB_Print.BackColor = System.Drawing.Color.Gray
        Me.CB_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print.ForeColor = System.Drawing.Color.White
        Me.CB_Print.Location = New System.Drawing.Point(1157, 537)
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(181, 24)
        Me.CB_Print.TabIndex = 18656
        Me.CB_Print.Text = "PRINT RECEIPT"
        Me.CB_Print.UseVisualStyleBackColor = False
        '
        'P_Manager
        '
        Me.P_Manager.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Manager.Controls.Add(Me.T_Access_Card)
        Me.P_Manager.Controls.Add(Me.L_Access_Card)
        Me.P_Manager.Controls.Add(Me.CB_Manager_Clearance)
        Me.P_Manager.Controls.Add(Me.Label24)
        Me.P_Manager.Location = New System.Drawing.Point(1359, 495)
        Me.P_Manager.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Manager.Name = "P_Manager"
        Me.P_Manager.Size = New System.Drawing.Size(288, 121)
        Me.P_Manager.TabIndex = 18658
        '
        'T_Access_Card
        '
        Me.T_Access_Card.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Access_Card.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Access_Card.Location = New System.Drawing.Point(16, 78)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(249, 37)
        Me.T_Access_Card.TabIndex = 1939
        Me.T_Access_Card.Visible = False
        '
        'L_Access_Card
        '
        Me.L_Access_Card.AutoSize = True
        Me.L_Access_Card.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.L_Access_Card.Location = New System.Drawing.Point(11, 52)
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
        Me.CB_Manager_Clearance.Location = New System.Drawing.Point(15, 8)
        Me.CB_Manager_Clearance.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Manager_Clearance.Name = "CB_Manager_Clearance"
        Me.CB_Manager_Clearance.Size = New System.Drawing.Size(250, 35)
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
        Me.L_Warehouse.Location = New System.Drawing.Point(600, 73)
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
        Me.CB_Warehouse.Location = New System.Drawing.Point(601, 94)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(228, 28)
        Me.CB_Warehouse.TabIndex = 18685
        '
        'T_Exchange_Rate
        '
        Me.T_Exchange_Rate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Exchange_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Exchange_Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exchange_Rate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Exchange_Rate.Location = New System.Drawing.Point(862, 94)
        Me.T_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Exchange_Rate.Name = "T_Exchange_Rate"
        Me.T_Exchange_Rate.Size = New System.Drawing.Size(230, 26)
        Me.T_Exchange_Rate.TabIndex = 18687
        Me.T_Exchange_Rate.Visible = False
        '
        'L_Exchange_Rate
        '
        Me.L_Exchange_Rate.AutoSize = True
        Me.L_Exchange_Rate.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Exchange_Rate.ForeColor = System.Drawing.Color.Black
        Me.L_Exchange_Rate.Location = New System.Drawing.Point(858, 73)
        Me.L_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Exchange_Rate.Name = "L_Exchange_Rate"
        Me.L_Exchange_Rate.Size = New System.Drawing.Size(328, 20)
        Me.L_Exchange_Rate.TabIndex = 18686
        Me.L_Exchange_Rate.Text = "SECONDARY CURR EXCHANGE RATE"
        Me.L_Exchange_Rate.Visible = False
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(1157, 487)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(181, 24)
        Me.CB_Print_A4.TabIndex = 18688
        Me.CB_Print_A4.Text = "PRINT A4          "
        Me.CB_Print_A4.UseVisualStyleBackColor = False
        '
        'RB_Money_Gold
        '
        Me.RB_Money_Gold.BackColor = System.Drawing.Color.Gray
        Me.RB_Money_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Money_Gold.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Money_Gold.ForeColor = System.Drawing.Color.White
        Me.RB_Money_Gold.Location = New System.Drawing.Point(16, 364)
        Me.RB_Money_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Money_Gold.Name = "RB_Money_Gold"
        Me.RB_Money_Gold.Size = New System.Drawing.Size(269, 50)
        Me.RB_Money_Gold.TabIndex = 18690
        Me.RB_Money_Gold.Text = "CASH ACCOUNT - PAY IN GOLD  (OUNSE - )"
        Me.RB_Money_Gold.UseVisualStyleBackColor = False
        '
        'RB_Gold_Cash
        '
        Me.RB_Gold_Cash.BackColor = System.Drawing.Color.Gray
        Me.RB_Gold_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_Cash.Font = New System.Drawing.Font("Gotham Bold", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Cash.ForeColor = System.Drawing.Color.White
        Me.RB_Gold_Cash.Location = New System.Drawing.Point(16, 307)
        Me.RB_Gold_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gold_Cash.Name = "RB_Gold_Cash"
        Me.RB_Gold_Cash.Size = New System.Drawing.Size(271, 43)
        Me.RB_Gold_Cash.TabIndex = 18689
        Me.RB_Gold_Cash.Text = "GOLD ACCOUNT - PAY IN CASH (OUNSE + )"
        Me.RB_Gold_Cash.UseVisualStyleBackColor = False
        '
        'P_Gold2
        '
        Me.P_Gold2.BackColor = System.Drawing.Color.Gainsboro
        Me.P_Gold2.Controls.Add(Me.Label20)
        Me.P_Gold2.Controls.Add(Me.T_G_AMOUNT_DEDCUTED)
        Me.P_Gold2.Controls.Add(Me.Label5)
        Me.P_Gold2.Controls.Add(Me.CB_Stock_Type)
        Me.P_Gold2.Controls.Add(Me.Label3)
        Me.P_Gold2.Controls.Add(Me.Label4)
        Me.P_Gold2.Controls.Add(Me.T_G_AMOUNT)
        Me.P_Gold2.Location = New System.Drawing.Point(842, 217)
        Me.P_Gold2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Gold2.Name = "P_Gold2"
        Me.P_Gold2.Size = New System.Drawing.Size(711, 67)
        Me.P_Gold2.TabIndex = 2015
        Me.P_Gold2.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(429, 5)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(247, 20)
        Me.Label20.TabIndex = 1915
        Me.Label20.Text = "GOLD AMOUNT DEDCUTED"
        '
        'T_G_AMOUNT_DEDCUTED
        '
        Me.T_G_AMOUNT_DEDCUTED.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_AMOUNT_DEDCUTED.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_AMOUNT_DEDCUTED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_AMOUNT_DEDCUTED.ForeColor = System.Drawing.Color.Black
        Me.T_G_AMOUNT_DEDCUTED.Location = New System.Drawing.Point(436, 28)
        Me.T_G_AMOUNT_DEDCUTED.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_G_AMOUNT_DEDCUTED.Name = "T_G_AMOUNT_DEDCUTED"
        Me.T_G_AMOUNT_DEDCUTED.ReadOnly = True
        Me.T_G_AMOUNT_DEDCUTED.Size = New System.Drawing.Size(240, 26)
        Me.T_G_AMOUNT_DEDCUTED.TabIndex = 1914
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(281, 6)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 20)
        Me.Label5.TabIndex = 1911
        Me.Label5.Text = "STOCK TYPE"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "18K", "14K", "21K", "22K", "24K", "995"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(285, 27)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(130, 27)
        Me.CB_Stock_Type.TabIndex = 1910
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(14, 6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(191, 20)
        Me.Label3.TabIndex = 346
        Me.Label3.Text = "GOLD AMOUNT PAID"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(485, -52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 29)
        Me.Label4.TabIndex = 345
        Me.Label4.Text = "Account"
        Me.Label4.Visible = False
        '
        'T_G_AMOUNT
        '
        Me.T_G_AMOUNT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_G_AMOUNT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_G_AMOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_G_AMOUNT.ForeColor = System.Drawing.Color.Black
        Me.T_G_AMOUNT.Location = New System.Drawing.Point(18, 27)
        Me.T_G_AMOUNT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_G_AMOUNT.Name = "T_G_AMOUNT"
        Me.T_G_AMOUNT.Size = New System.Drawing.Size(232, 26)
        Me.T_G_AMOUNT.TabIndex = 8
        '
        'T_Total_Gold_Remaining
        '
        Me.T_Total_Gold_Remaining.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Gold_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Gold_Remaining.Enabled = False
        Me.T_Total_Gold_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_Remaining.Location = New System.Drawing.Point(786, 777)
        Me.T_Total_Gold_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_Remaining.Name = "T_Total_Gold_Remaining"
        Me.T_Total_Gold_Remaining.Size = New System.Drawing.Size(217, 30)
        Me.T_Total_Gold_Remaining.TabIndex = 18692
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(782, 749)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(192, 20)
        Me.Label18.TabIndex = 18691
        Me.Label18.Text = "Total Gold Remaining"
        '
        'CB_Add_To_18K_Gold_Funds
        '
        Me.CB_Add_To_18K_Gold_Funds.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_To_18K_Gold_Funds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_To_18K_Gold_Funds.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Add_To_18K_Gold_Funds.ForeColor = System.Drawing.Color.White
        Me.CB_Add_To_18K_Gold_Funds.Location = New System.Drawing.Point(523, 745)
        Me.CB_Add_To_18K_Gold_Funds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Add_To_18K_Gold_Funds.Name = "CB_Add_To_18K_Gold_Funds"
        Me.CB_Add_To_18K_Gold_Funds.Size = New System.Drawing.Size(217, 24)
        Me.CB_Add_To_18K_Gold_Funds.TabIndex = 18693
        Me.CB_Add_To_18K_Gold_Funds.Text = "Add to 18K Gold Funds"
        Me.CB_Add_To_18K_Gold_Funds.UseVisualStyleBackColor = False
        '
        'CB_Add_To_21K_Gold_Funds
        '
        Me.CB_Add_To_21K_Gold_Funds.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_To_21K_Gold_Funds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_To_21K_Gold_Funds.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Add_To_21K_Gold_Funds.ForeColor = System.Drawing.Color.White
        Me.CB_Add_To_21K_Gold_Funds.Location = New System.Drawing.Point(523, 782)
        Me.CB_Add_To_21K_Gold_Funds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Add_To_21K_Gold_Funds.Name = "CB_Add_To_21K_Gold_Funds"
        Me.CB_Add_To_21K_Gold_Funds.Size = New System.Drawing.Size(217, 24)
        Me.CB_Add_To_21K_Gold_Funds.TabIndex = 18694
        Me.CB_Add_To_21K_Gold_Funds.Text = "Add to 21K Gold Funds"
        Me.CB_Add_To_21K_Gold_Funds.UseVisualStyleBackColor = False
        '
        'Frm_Accounts_Client_Receipt_Voucher_995
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1767, 903)
        Me.Controls.Add(Me.CB_Add_To_21K_Gold_Funds)
        Me.Controls.Add(Me.CB_Add_To_18K_Gold_Funds)
        Me.Controls.Add(Me.T_Total_Gold_Remaining)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.P_Gold2)
        Me.Controls.Add(Me.RB_Money_Gold)
        Me.Controls.Add(Me.RB_Gold_Cash)
        Me.Controls.Add(Me.CB_Print_A4)
        Me.Controls.Add(Me.T_Exchange_Rate)
        Me.Controls.Add(Me.L_Exchange_Rate)
        Me.Controls.Add(Me.P_Card_Ending)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.P_Gold)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.P_Manager)
        Me.Controls.Add(Me.CB_Print)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.T_Account_995)
        Me.Controls.Add(Me.L_995)
        Me.Controls.Add(Me.T_Total_Gold)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.RB_Gold_995)
        Me.Controls.Add(Me.T_Total_Remaining)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.T_Total_Cheques)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.P_Credit_Cards)
        Me.Controls.Add(Me.RB_Cheque)
        Me.Controls.Add(Me.P_Cheque)
        Me.Controls.Add(Me.RB_Credit_Card)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Account_USD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_C_ID)
        Me.Controls.Add(Me.DG_PMT)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.RB_Cash)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Client_NAME)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Receipt_Number)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Accounts_Client_Receipt_Voucher_995"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Receipt Voucher (RV)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P_Cheque.ResumeLayout(False)
        Me.P_Cheque.PerformLayout()
        Me.P_Credit_Cards.ResumeLayout(False)
        Me.P_Credit_Cards.PerformLayout()
        Me.P_Card_Ending.ResumeLayout(False)
        Me.P_Card_Ending.PerformLayout()
        Me.P_Gold.ResumeLayout(False)
        Me.P_Gold.PerformLayout()
        Me.P_Manager.ResumeLayout(False)
        Me.P_Manager.PerformLayout()
        Me.P_Gold2.ResumeLayout(False)
        Me.P_Gold2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
