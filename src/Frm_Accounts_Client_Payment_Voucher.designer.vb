<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Accounts_Client_Payment_Voucher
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Client_Payment_Voucher))
        Me.P_Cheque = New System.Windows.Forms.Panel()
        Me.DTP_Cash_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Bank = New System.Windows.Forms.ComboBox()
        Me.L_Cheque = New System.Windows.Forms.Label()
        Me.T_ChequeNum = New System.Windows.Forms.TextBox()
        Me.L_Bank = New System.Windows.Forms.Label()
        Me.L_Secondary_Currency = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Receipt_Number = New System.Windows.Forms.TextBox()
        Me.L_Balance_USD = New System.Windows.Forms.Label()
        Me.L_Main_Currency = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Cash = New System.Windows.Forms.RadioButton()
        Me.RB_Cheque = New System.Windows.Forms.RadioButton()
        Me.GB_Payment_Source = New System.Windows.Forms.GroupBox()
        Me.RB_Bank_Account = New System.Windows.Forms.RadioButton()
        Me.RB_Cashier = New System.Windows.Forms.RadioButton()
        Me.RB_Safe = New System.Windows.Forms.RadioButton()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.T_Account_USD = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_C_ID = New System.Windows.Forms.TextBox()
        Me.DG_PMT = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Amount = New System.Windows.Forms.Label()
        Me.L_Source = New System.Windows.Forms.Label()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Total_Cheques = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Account = New System.Windows.Forms.ComboBox()
        Me.P_Bank_Account = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P_Manager = New System.Windows.Forms.Panel()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.L_Access_Card = New System.Windows.Forms.Label()
        Me.CB_Manager_Clearance = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Total_Bank = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Exchange_Rate = New System.Windows.Forms.TextBox()
        Me.L_Exchange_Rate = New System.Windows.Forms.Label()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.CB_Print_Receipt = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.P_Cheque.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GB_Payment_Source.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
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
        Me.P_Cheque.Location = New System.Drawing.Point(19, 388)
        Me.P_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Cheque.Name = "P_Cheque"
        Me.P_Cheque.Size = New System.Drawing.Size(825, 90)
        Me.P_Cheque.TabIndex = 1912
        Me.P_Cheque.Visible = False
        '
        'DTP_Cash_Date
        '
        Me.DTP_Cash_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Cash_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Cash_Date.Location = New System.Drawing.Point(545, 38)
        Me.DTP_Cash_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Cash_Date.Name = "DTP_Cash_Date"
        Me.DTP_Cash_Date.Size = New System.Drawing.Size(239, 26)
        Me.DTP_Cash_Date.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(539, 10)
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
        Me.CB_Bank.Size = New System.Drawing.Size(231, 28)
        Me.CB_Bank.TabIndex = 18
        '
        'L_Cheque
        '
        Me.L_Cheque.AutoSize = True
        Me.L_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cheque.ForeColor = System.Drawing.Color.Black
        Me.L_Cheque.Location = New System.Drawing.Point(23, 10)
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
        Me.T_ChequeNum.TabIndex = 17
        '
        'L_Bank
        '
        Me.L_Bank.AutoSize = True
        Me.L_Bank.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bank.ForeColor = System.Drawing.Color.Black
        Me.L_Bank.Location = New System.Drawing.Point(285, 10)
        Me.L_Bank.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Bank.Name = "L_Bank"
        Me.L_Bank.Size = New System.Drawing.Size(59, 20)
        Me.L_Bank.TabIndex = 220
        Me.L_Bank.Text = "BANK"
        '
        'L_Secondary_Currency
        '
        Me.L_Secondary_Currency.AutoSize = True
        Me.L_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Currency.Location = New System.Drawing.Point(17, 49)
        Me.L_Secondary_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Secondary_Currency.Name = "L_Secondary_Currency"
        Me.L_Secondary_Currency.Size = New System.Drawing.Size(43, 20)
        Me.L_Secondary_Currency.TabIndex = 350
        Me.L_Secondary_Currency.Text = "LBP"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(889, 68)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 20)
        Me.Label7.TabIndex = 1900
        Me.Label7.Text = "CLIENT NAME"
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(889, 93)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(5)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(439, 26)
        Me.T_NAME.TabIndex = 1899
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Amount_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Amount_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_LBP.Location = New System.Drawing.Point(17, 73)
        Me.T_Amount_LBP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(327, 26)
        Me.T_Amount_LBP.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(889, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 20)
        Me.Label6.TabIndex = 1897
        Me.Label6.Text = "PAYMENT #"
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
        'T_Receipt_Number
        '
        Me.T_Receipt_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Receipt_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Receipt_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Receipt_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Receipt_Number.Location = New System.Drawing.Point(889, 35)
        Me.T_Receipt_Number.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Receipt_Number.Name = "T_Receipt_Number"
        Me.T_Receipt_Number.Size = New System.Drawing.Size(233, 26)
        Me.T_Receipt_Number.TabIndex = 1896
        '
        'L_Balance_USD
        '
        Me.L_Balance_USD.AutoSize = True
        Me.L_Balance_USD.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.L_Balance_USD.Location = New System.Drawing.Point(25, 11)
        Me.L_Balance_USD.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance_USD.Name = "L_Balance_USD"
        Me.L_Balance_USD.Size = New System.Drawing.Size(189, 20)
        Me.L_Balance_USD.TabIndex = 1895
        Me.L_Balance_USD.Text = "ACCOUNT BALANCE"
        '
        'L_Main_Currency
        '
        Me.L_Main_Currency.AutoSize = True
        Me.L_Main_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Currency.Location = New System.Drawing.Point(18, 0)
        Me.L_Main_Currency.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Main_Currency.Name = "L_Main_Currency"
        Me.L_Main_Currency.Size = New System.Drawing.Size(46, 20)
        Me.L_Main_Currency.TabIndex = 346
        Me.L_Main_Currency.Text = "USD"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Cheque)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(11, 261)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(312, 106)
        Me.GroupBox1.TabIndex = 1919
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PAYMENT METHOD"
        '
        'RB_Cash
        '
        Me.RB_Cash.BackColor = System.Drawing.Color.Gray
        Me.RB_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cash.Checked = True
        Me.RB_Cash.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cash.ForeColor = System.Drawing.Color.White
        Me.RB_Cash.Location = New System.Drawing.Point(8, 31)
        Me.RB_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cash.Name = "RB_Cash"
        Me.RB_Cash.Size = New System.Drawing.Size(275, 24)
        Me.RB_Cash.TabIndex = 537
        Me.RB_Cash.TabStop = True
        Me.RB_Cash.Text = "CASH"
        Me.RB_Cash.UseVisualStyleBackColor = False
        '
        'RB_Cheque
        '
        Me.RB_Cheque.BackColor = System.Drawing.Color.Gray
        Me.RB_Cheque.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cheque.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cheque.ForeColor = System.Drawing.Color.White
        Me.RB_Cheque.Location = New System.Drawing.Point(8, 74)
        Me.RB_Cheque.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cheque.Name = "RB_Cheque"
        Me.RB_Cheque.Size = New System.Drawing.Size(275, 24)
        Me.RB_Cheque.TabIndex = 538
        Me.RB_Cheque.Text = "CHEQUE"
        Me.RB_Cheque.UseVisualStyleBackColor = False
        '
        'GB_Payment_Source
        '
        Me.GB_Payment_Source.Controls.Add(Me.RB_Bank_Account)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Cashier)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Safe)
        Me.GB_Payment_Source.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GB_Payment_Source.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Payment_Source.Location = New System.Drawing.Point(11, 137)
        Me.GB_Payment_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Payment_Source.Name = "GB_Payment_Source"
        Me.GB_Payment_Source.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Payment_Source.Size = New System.Drawing.Size(312, 117)
        Me.GB_Payment_Source.TabIndex = 1918
        Me.GB_Payment_Source.TabStop = False
        Me.GB_Payment_Source.Text = "PAYMENT SOURCE"
        '
        'RB_Bank_Account
        '
        Me.RB_Bank_Account.BackColor = System.Drawing.Color.Gray
        Me.RB_Bank_Account.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Bank_Account.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Bank_Account.ForeColor = System.Drawing.Color.White
        Me.RB_Bank_Account.Location = New System.Drawing.Point(9, 83)
        Me.RB_Bank_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Bank_Account.Name = "RB_Bank_Account"
        Me.RB_Bank_Account.Size = New System.Drawing.Size(273, 24)
        Me.RB_Bank_Account.TabIndex = 348
        Me.RB_Bank_Account.Text = "PAY FROM BANK ACCOUNT"
        Me.RB_Bank_Account.UseVisualStyleBackColor = False
        '
        'RB_Cashier
        '
        Me.RB_Cashier.BackColor = System.Drawing.Color.Gray
        Me.RB_Cashier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Cashier.Checked = True
        Me.RB_Cashier.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cashier.ForeColor = System.Drawing.Color.White
        Me.RB_Cashier.Location = New System.Drawing.Point(9, 53)
        Me.RB_Cashier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Cashier.Name = "RB_Cashier"
        Me.RB_Cashier.Size = New System.Drawing.Size(273, 24)
        Me.RB_Cashier.TabIndex = 347
        Me.RB_Cashier.TabStop = True
        Me.RB_Cashier.Text = "PAY FROM CASHIER"
        Me.RB_Cashier.UseVisualStyleBackColor = False
        '
        'RB_Safe
        '
        Me.RB_Safe.BackColor = System.Drawing.Color.Gray
        Me.RB_Safe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Safe.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Safe.ForeColor = System.Drawing.Color.White
        Me.RB_Safe.Location = New System.Drawing.Point(9, 21)
        Me.RB_Safe.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Safe.Name = "RB_Safe"
        Me.RB_Safe.Size = New System.Drawing.Size(273, 24)
        Me.RB_Safe.TabIndex = 346
        Me.RB_Safe.Text = "PAY FROM SAFE"
        Me.RB_Safe.UseVisualStyleBackColor = False
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(19, 102)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(237, 26)
        Me.DTP_Entry_Date.TabIndex = 1910
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 79)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.TabIndex = 1911
        Me.Label2.Text = "ENTRY DATE"
        '
        'T_Total_USD
        '
        Me.T_Total_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_USD.Enabled = False
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.Location = New System.Drawing.Point(13, 789)
        Me.T_Total_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(217, 26)
        Me.T_Total_USD.TabIndex = 1909
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_usd.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(18, 24)
        Me.T_AMOUNT_usd.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(326, 26)
        Me.T_AMOUNT_usd.TabIndex = 15
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 68
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(13, 765)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(135, 20)
        Me.Label17.TabIndex = 1908
        Me.Label17.Text = "TOTAL MONEY"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1365, 446)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(53, 30)
        Me.DG_TEMP.TabIndex = 1907
        Me.DG_TEMP.Visible = False
        '
        'T_Account_USD
        '
        Me.T_Account_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Account_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Account_USD.Location = New System.Drawing.Point(19, 35)
        Me.T_Account_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account_USD.Name = "T_Account_USD"
        Me.T_Account_USD.Size = New System.Drawing.Size(237, 26)
        Me.T_Account_USD.TabIndex = 1905
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(1150, 7)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(98, 20)
        Me.Label10.TabIndex = 1904
        Me.Label10.Text = "CLIENT ID"
        '
        'T_C_ID
        '
        Me.T_C_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_C_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_C_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_C_ID.ForeColor = System.Drawing.Color.Black
        Me.T_C_ID.Location = New System.Drawing.Point(1154, 35)
        Me.T_C_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_C_ID.Name = "T_C_ID"
        Me.T_C_ID.Size = New System.Drawing.Size(173, 26)
        Me.T_C_ID.TabIndex = 1903
        '
        'DG_PMT
        '
        Me.DG_PMT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_PMT.BackgroundColor = System.Drawing.Color.White
        Me.DG_PMT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PMT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_PMT.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_PMT.Location = New System.Drawing.Point(11, 500)
        Me.DG_PMT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_PMT.Name = "DG_PMT"
        Me.DG_PMT.RowHeadersVisible = False
        Me.DG_PMT.RowHeadersWidth = 57
        Me.DG_PMT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PMT.Size = New System.Drawing.Size(1029, 242)
        Me.DG_PMT.TabIndex = 1893
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1365, 409)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(53, 30)
        Me.DG_Drop.TabIndex = 1902
        Me.DG_Drop.Visible = False
        '
        'P1
        '
        Me.P1.Controls.Add(Me.L_Secondary_Currency)
        Me.P1.Controls.Add(Me.T_Amount_LBP)
        Me.P1.Controls.Add(Me.L_Main_Currency)
        Me.P1.Controls.Add(Me.Label12)
        Me.P1.Controls.Add(Me.T_AMOUNT_usd)
        Me.P1.Location = New System.Drawing.Point(439, 261)
        Me.P1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(405, 119)
        Me.P1.TabIndex = 1901
        '
        'P_Barcode
        '
        Me.P_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Barcode.Controls.Add(Me.L_Amount)
        Me.P_Barcode.Controls.Add(Me.L_Source)
        Me.P_Barcode.Controls.Add(Me.L_Reference)
        Me.P_Barcode.Controls.Add(Me.Label14)
        Me.P_Barcode.Location = New System.Drawing.Point(439, 10)
        Me.P_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(405, 123)
        Me.P_Barcode.TabIndex = 1920
        Me.P_Barcode.Visible = False
        '
        'L_Amount
        '
        Me.L_Amount.AutoSize = True
        Me.L_Amount.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Amount.ForeColor = System.Drawing.Color.Black
        Me.L_Amount.Location = New System.Drawing.Point(17, 84)
        Me.L_Amount.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Amount.Name = "L_Amount"
        Me.L_Amount.Size = New System.Drawing.Size(78, 20)
        Me.L_Amount.TabIndex = 350
        Me.L_Amount.Text = "Amount"
        '
        'L_Source
        '
        Me.L_Source.AutoSize = True
        Me.L_Source.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Source.ForeColor = System.Drawing.Color.Black
        Me.L_Source.Location = New System.Drawing.Point(17, 7)
        Me.L_Source.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Source.Name = "L_Source"
        Me.L_Source.Size = New System.Drawing.Size(69, 20)
        Me.L_Source.TabIndex = 349
        Me.L_Source.Text = "Source"
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Reference.ForeColor = System.Drawing.Color.Black
        Me.L_Reference.Location = New System.Drawing.Point(17, 44)
        Me.L_Reference.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Size = New System.Drawing.Size(173, 20)
        Me.L_Reference.TabIndex = 348
        Me.L_Reference.Text = "Reference_Number"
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
        'T_Total_Cheques
        '
        Me.T_Total_Cheques.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cheques.Enabled = False
        Me.T_Total_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cheques.Location = New System.Drawing.Point(259, 789)
        Me.T_Total_Cheques.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cheques.Name = "T_Total_Cheques"
        Me.T_Total_Cheques.Size = New System.Drawing.Size(217, 26)
        Me.T_Total_Cheques.TabIndex = 1922
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(259, 765)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 1921
        Me.Label1.Text = "TOTAL CHEQUES"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(13, 11)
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
        Me.CB_Account.Location = New System.Drawing.Point(17, 36)
        Me.CB_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Account.Name = "CB_Account"
        Me.CB_Account.Size = New System.Drawing.Size(323, 28)
        Me.CB_Account.TabIndex = 1941
        '
        'P_Bank_Account
        '
        Me.P_Bank_Account.Controls.Add(Me.Label13)
        Me.P_Bank_Account.Controls.Add(Me.Label16)
        Me.P_Bank_Account.Controls.Add(Me.CB_Account)
        Me.P_Bank_Account.Location = New System.Drawing.Point(439, 160)
        Me.P_Bank_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Bank_Account.Name = "P_Bank_Account"
        Me.P_Bank_Account.Size = New System.Drawing.Size(405, 94)
        Me.P_Bank_Account.TabIndex = 1902
        Me.P_Bank_Account.Visible = False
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
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1073, 786)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(253, 63)
        Me.B_Close1.TabIndex = 2008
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
        Me.B_Save_Close.Location = New System.Drawing.Point(1078, 679)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(253, 63)
        Me.B_Save_Close.TabIndex = 2007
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
        Me.B_Add.Location = New System.Drawing.Point(1078, 270)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(253, 63)
        Me.B_Add.TabIndex = 2006
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(723, 789)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(309, 74)
        Me.T_Remarks.TabIndex = 18655
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(723, 765)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 20)
        Me.Label9.TabIndex = 18654
        Me.Label9.Text = "REMARKS"
        '
        'P_Manager
        '
        Me.P_Manager.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Manager.Controls.Add(Me.T_Access_Card)
        Me.P_Manager.Controls.Add(Me.L_Access_Card)
        Me.P_Manager.Controls.Add(Me.CB_Manager_Clearance)
        Me.P_Manager.Controls.Add(Me.Label20)
        Me.P_Manager.Location = New System.Drawing.Point(889, 341)
        Me.P_Manager.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Manager.Name = "P_Manager"
        Me.P_Manager.Size = New System.Drawing.Size(442, 153)
        Me.P_Manager.TabIndex = 18656
        '
        'T_Access_Card
        '
        Me.T_Access_Card.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Access_Card.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Access_Card.Location = New System.Drawing.Point(21, 97)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(415, 27)
        Me.T_Access_Card.TabIndex = 1939
        Me.T_Access_Card.Visible = False
        '
        'L_Access_Card
        '
        Me.L_Access_Card.AutoSize = True
        Me.L_Access_Card.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.L_Access_Card.Location = New System.Drawing.Point(16, 67)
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
        Me.CB_Manager_Clearance.Location = New System.Drawing.Point(20, 12)
        Me.CB_Manager_Clearance.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Manager_Clearance.Name = "CB_Manager_Clearance"
        Me.CB_Manager_Clearance.Size = New System.Drawing.Size(242, 26)
        Me.CB_Manager_Clearance.TabIndex = 1894
        Me.CB_Manager_Clearance.Text = "MANAGER CLEARANCE"
        Me.CB_Manager_Clearance.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(485, -52)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 29)
        Me.Label20.TabIndex = 345
        Me.Label20.Text = "Account"
        Me.Label20.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(889, 196)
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
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(889, 220)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(442, 33)
        Me.CB_Warehouse.TabIndex = 18685
        '
        'T_Total_Bank
        '
        Me.T_Total_Bank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Bank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Bank.Enabled = False
        Me.T_Total_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Bank.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Bank.Location = New System.Drawing.Point(497, 789)
        Me.T_Total_Bank.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Bank.Name = "T_Total_Bank"
        Me.T_Total_Bank.Size = New System.Drawing.Size(217, 26)
        Me.T_Total_Bank.TabIndex = 18687
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(497, 765)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 20)
        Me.Label11.TabIndex = 18686
        Me.Label11.Text = "TOTAL BANK"
        '
        'T_Exchange_Rate
        '
        Me.T_Exchange_Rate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Exchange_Rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Exchange_Rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.T_Exchange_Rate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Exchange_Rate.Location = New System.Drawing.Point(889, 155)
        Me.T_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Exchange_Rate.Name = "T_Exchange_Rate"
        Me.T_Exchange_Rate.Size = New System.Drawing.Size(438, 30)
        Me.T_Exchange_Rate.TabIndex = 18689
        Me.T_Exchange_Rate.Visible = False
        '
        'L_Exchange_Rate
        '
        Me.L_Exchange_Rate.AutoSize = True
        Me.L_Exchange_Rate.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Exchange_Rate.ForeColor = System.Drawing.Color.Black
        Me.L_Exchange_Rate.Location = New System.Drawing.Point(889, 130)
        Me.L_Exchange_Rate.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Exchange_Rate.Name = "L_Exchange_Rate"
        Me.L_Exchange_Rate.Size = New System.Drawing.Size(328, 20)
        Me.L_Exchange_Rate.TabIndex = 18688
        Me.L_Exchange_Rate.Text = "SECONDARY CURR EXCHANGE RATE"
        Me.L_Exchange_Rate.Visible = False
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(1074, 570)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(254, 28)
        Me.CB_Print_A4.TabIndex = 1941
        Me.CB_Print_A4.Text = "PRINT A4"
        Me.CB_Print_A4.UseVisualStyleBackColor = True
        '
        'CB_Print_Receipt
        '
        Me.CB_Print_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Receipt.Checked = True
        Me.CB_Print_Receipt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Print_Receipt.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Print_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Receipt.Location = New System.Drawing.Point(1074, 616)
        Me.CB_Print_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Receipt.Name = "CB_Print_Receipt"
        Me.CB_Print_Receipt.Size = New System.Drawing.Size(254, 28)
        Me.CB_Print_Receipt.TabIndex = 18690
        Me.CB_Print_Receipt.Text = "PRINT RECEIPT"
        Me.CB_Print_Receipt.UseVisualStyleBackColor = True
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1075, 519)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(256, 24)
        Me.CB_Send_SMS.TabIndex = 18691
        Me.CB_Send_SMS.Text = "SEND SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = False
        '
        'Frm_Accounts_Client_Payment_Voucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1457, 902)
        Me.Controls.Add(Me.CB_Send_SMS)
        Me.Controls.Add(Me.CB_Print_Receipt)
        Me.Controls.Add(Me.CB_Print_A4)
        Me.Controls.Add(Me.T_Exchange_Rate)
        Me.Controls.Add(Me.L_Exchange_Rate)
        Me.Controls.Add(Me.T_Total_Bank)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.P_Manager)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.P_Bank_Account)
        Me.Controls.Add(Me.T_Total_Cheques)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.P_Cheque)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_NAME)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Receipt_Number)
        Me.Controls.Add(Me.L_Balance_USD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB_Payment_Source)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_USD)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Account_USD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_C_ID)
        Me.Controls.Add(Me.DG_PMT)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.P1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Accounts_Client_Payment_Voucher"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Account Client Payment Voucher"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Cheque.ResumeLayout(False)
        Me.P_Cheque.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GB_Payment_Source.ResumeLayout(False)
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.P_Bank_Account.ResumeLayout(False)
        Me.P_Bank_Account.PerformLayout()
        Me.P_Manager.ResumeLayout(False)
        Me.P_Manager.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_Cheque As Panel
    Friend WithEvents DTP_Cash_Date As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Bank As ComboBox
    Friend WithEvents L_Cheque As Label
    Friend WithEvents T_ChequeNum As TextBox
    Friend WithEvents L_Bank As Label
    Friend WithEvents L_Secondary_Currency As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents T_NAME As TextBox
    Friend WithEvents T_Amount_LBP As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Receipt_Number As TextBox
    Friend WithEvents L_Balance_USD As Label
    Friend WithEvents L_Main_Currency As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Cash As RadioButton
    Friend WithEvents RB_Cheque As RadioButton
    Friend WithEvents GB_Payment_Source As GroupBox
    Friend WithEvents RB_Cashier As RadioButton
    Friend WithEvents RB_Safe As RadioButton
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_USD As TextBox
    Friend WithEvents T_AMOUNT_usd As TextBox
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label17 As Label
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents T_Account_USD As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_C_ID As TextBox
    Friend WithEvents DG_PMT As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents P1 As Panel
    Friend WithEvents P_Barcode As Panel
    Friend WithEvents L_Amount As Label
    Friend WithEvents L_Source As Label
    Friend WithEvents L_Reference As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Total_Cheques As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents RB_Bank_Account As RadioButton
    Friend WithEvents Label16 As Label
    Friend WithEvents CB_Account As ComboBox
    Friend WithEvents P_Bank_Account As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents P_Manager As Panel
    Friend WithEvents T_Access_Card As TextBox
    Friend WithEvents L_Access_Card As Label
    Friend WithEvents CB_Manager_Clearance As CheckBox
    Friend WithEvents Label20 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Total_Bank As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Exchange_Rate As TextBox
    Friend WithEvents L_Exchange_Rate As Label
    Friend WithEvents CB_Print_A4 As CheckBox
    Friend WithEvents CB_Print_Receipt As CheckBox
    Friend WithEvents CB_Send_SMS As CheckBox
End Class
