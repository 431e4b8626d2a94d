<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Purchase_From_Supplier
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Purchase_From_Supplier))
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.CB_Settle_Payment = New System.Windows.Forms.CheckBox()
        Me.GB_Gold = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Purity_B = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Purity_A = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Grams_After_Loss = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.L_Weight = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.T_Gold_Amount = New System.Windows.Forms.TextBox()
        Me.T_Account_Gold = New System.Windows.Forms.TextBox()
        Me.T_Balance_After = New System.Windows.Forms.TextBox()
        Me.T_Balance_Before = New System.Windows.Forms.TextBox()
        Me.T_Entry_Date_Time = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Account = New System.Windows.Forms.TextBox()
        Me.T_E_ID = New System.Windows.Forms.TextBox()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.GB_Amounts = New System.Windows.Forms.GroupBox()
        Me.L_Ounce_Price = New System.Windows.Forms.Label()
        Me.L_Main = New System.Windows.Forms.Label()
        Me.T_OUNCE_PRICE = New System.Windows.Forms.TextBox()
        Me.L_LBP = New System.Windows.Forms.Label()
        Me.T_AMOUNT_LBP = New System.Windows.Forms.TextBox()
        Me.T_AMOUNT_USD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Expense_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Save_Print = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.CB_Add_Funds = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.L_NET_AMOUNT_TO_FUNDS = New System.Windows.Forms.Label()
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE = New System.Windows.Forms.Label()
        Me.L_Supplier_Money = New System.Windows.Forms.Label()
        Me.L_Supplier_Gold = New System.Windows.Forms.Label()
        Me.CB_Due_Date_Flag = New System.Windows.Forms.CheckBox()
        Me.DTP_Due_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B_Save_New = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Gold.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_Amounts.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(919, 643)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(11, 52)
        Me.DG_Temp.TabIndex = 1902
        Me.DG_Temp.Visible = False
        '
        'CB_Settle_Payment
        '
        Me.CB_Settle_Payment.BackColor = System.Drawing.Color.Gray
        Me.CB_Settle_Payment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Settle_Payment.Checked = True
        Me.CB_Settle_Payment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Settle_Payment.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_Settle_Payment.ForeColor = System.Drawing.Color.White
        Me.CB_Settle_Payment.Location = New System.Drawing.Point(486, 683)
        Me.CB_Settle_Payment.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Settle_Payment.Name = "CB_Settle_Payment"
        Me.CB_Settle_Payment.Size = New System.Drawing.Size(261, 36)
        Me.CB_Settle_Payment.TabIndex = 1901
        Me.CB_Settle_Payment.Text = "SETTLE PAYMENTS"
        Me.CB_Settle_Payment.UseVisualStyleBackColor = True
        '
        'GB_Gold
        '
        Me.GB_Gold.Controls.Add(Me.Label26)
        Me.GB_Gold.Controls.Add(Me.T_Purity_B)
        Me.GB_Gold.Controls.Add(Me.Label19)
        Me.GB_Gold.Controls.Add(Me.T_Purity_A)
        Me.GB_Gold.Controls.Add(Me.Label8)
        Me.GB_Gold.Controls.Add(Me.T_Grams_After_Loss)
        Me.GB_Gold.Controls.Add(Me.Label5)
        Me.GB_Gold.Controls.Add(Me.T_Loss_Percentage)
        Me.GB_Gold.Controls.Add(Me.CB_Stock_Type)
        Me.GB_Gold.Controls.Add(Me.Label9)
        Me.GB_Gold.Controls.Add(Me.L_Weight)
        Me.GB_Gold.Controls.Add(Me.Label15)
        Me.GB_Gold.Controls.Add(Me.T_Weight)
        Me.GB_Gold.Controls.Add(Me.T_Gold_Amount)
        Me.GB_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.GB_Gold.ForeColor = System.Drawing.Color.Black
        Me.GB_Gold.Location = New System.Drawing.Point(33, 206)
        Me.GB_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Gold.Name = "GB_Gold"
        Me.GB_Gold.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Gold.Size = New System.Drawing.Size(597, 274)
        Me.GB_Gold.TabIndex = 1890
        Me.GB_Gold.TabStop = False
        Me.GB_Gold.Text = "GOLD AMOUNT (995)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(492, 93)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 20)
        Me.Label26.TabIndex = 2064
        Me.Label26.Text = "/"
        '
        'T_Purity_B
        '
        Me.T_Purity_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purity_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purity_B.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Purity_B.ForeColor = System.Drawing.Color.Black
        Me.T_Purity_B.Location = New System.Drawing.Point(435, 125)
        Me.T_Purity_B.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purity_B.Name = "T_Purity_B"
        Me.T_Purity_B.Size = New System.Drawing.Size(140, 28)
        Me.T_Purity_B.TabIndex = 2063
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(445, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 2062
        Me.Label19.Text = "Purity Control"
        '
        'T_Purity_A
        '
        Me.T_Purity_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purity_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purity_A.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Purity_A.ForeColor = System.Drawing.Color.Black
        Me.T_Purity_A.Location = New System.Drawing.Point(435, 56)
        Me.T_Purity_A.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Purity_A.Name = "T_Purity_A"
        Me.T_Purity_A.Size = New System.Drawing.Size(140, 28)
        Me.T_Purity_A.TabIndex = 2061
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(15, 165)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(157, 20)
        Me.Label8.TabIndex = 1877
        Me.Label8.Text = "Grams After Loss"
        '
        'T_Grams_After_Loss
        '
        Me.T_Grams_After_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Grams_After_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Grams_After_Loss.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Grams_After_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_Grams_After_Loss.Location = New System.Drawing.Point(19, 187)
        Me.T_Grams_After_Loss.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Grams_After_Loss.Name = "T_Grams_After_Loss"
        Me.T_Grams_After_Loss.ReadOnly = True
        Me.T_Grams_After_Loss.Size = New System.Drawing.Size(214, 27)
        Me.T_Grams_After_Loss.TabIndex = 1876
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(246, 103)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 20)
        Me.Label5.TabIndex = 1875
        Me.Label5.Text = "LOSS%"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(250, 125)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(121, 27)
        Me.T_Loss_Percentage.TabIndex = 1874
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "OUNCE"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(250, 55)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(121, 28)
        Me.CB_Stock_Type.TabIndex = 1872
        Me.CB_Stock_Type.Tag = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(246, 32)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(119, 20)
        Me.Label9.TabIndex = 1873
        Me.Label9.Text = "STOCK TYPE"
        '
        'L_Weight
        '
        Me.L_Weight.AutoSize = True
        Me.L_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Weight.Location = New System.Drawing.Point(14, 32)
        Me.L_Weight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Weight.Name = "L_Weight"
        Me.L_Weight.Size = New System.Drawing.Size(164, 20)
        Me.L_Weight.TabIndex = 56
        Me.L_Weight.Text = "WEIGHT IN GRAM"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(15, 101)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 20)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "GRAMS"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(19, 56)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(214, 27)
        Me.T_Weight.TabIndex = 55
        '
        'T_Gold_Amount
        '
        Me.T_Gold_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Amount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Amount.Location = New System.Drawing.Point(19, 123)
        Me.T_Gold_Amount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Gold_Amount.Name = "T_Gold_Amount"
        Me.T_Gold_Amount.ReadOnly = True
        Me.T_Gold_Amount.Size = New System.Drawing.Size(214, 27)
        Me.T_Gold_Amount.TabIndex = 7
        '
        'T_Account_Gold
        '
        Me.T_Account_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.T_Account_Gold.Location = New System.Drawing.Point(718, 132)
        Me.T_Account_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account_Gold.Name = "T_Account_Gold"
        Me.T_Account_Gold.ReadOnly = True
        Me.T_Account_Gold.Size = New System.Drawing.Size(169, 28)
        Me.T_Account_Gold.TabIndex = 1900
        Me.T_Account_Gold.Visible = False
        '
        'T_Balance_After
        '
        Me.T_Balance_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Balance_After.Location = New System.Drawing.Point(1099, 506)
        Me.T_Balance_After.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Balance_After.Name = "T_Balance_After"
        Me.T_Balance_After.Size = New System.Drawing.Size(31, 34)
        Me.T_Balance_After.TabIndex = 1898
        Me.T_Balance_After.Visible = False
        '
        'T_Balance_Before
        '
        Me.T_Balance_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Balance_Before.Location = New System.Drawing.Point(731, 703)
        Me.T_Balance_Before.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Balance_Before.Name = "T_Balance_Before"
        Me.T_Balance_Before.Size = New System.Drawing.Size(31, 34)
        Me.T_Balance_Before.TabIndex = 1897
        Me.T_Balance_Before.Visible = False
        '
        'T_Entry_Date_Time
        '
        Me.T_Entry_Date_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Entry_Date_Time.Location = New System.Drawing.Point(1059, 551)
        Me.T_Entry_Date_Time.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Entry_Date_Time.Name = "T_Entry_Date_Time"
        Me.T_Entry_Date_Time.Size = New System.Drawing.Size(31, 34)
        Me.T_Entry_Date_Time.TabIndex = 1896
        Me.T_Entry_Date_Time.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(48, 12)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(118, 20)
        Me.Label7.TabIndex = 1881
        Me.Label7.Text = "PURCHASE#"
        '
        'T_Account
        '
        Me.T_Account.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.T_Account.Location = New System.Drawing.Point(718, 90)
        Me.T_Account.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Account.Name = "T_Account"
        Me.T_Account.ReadOnly = True
        Me.T_Account.Size = New System.Drawing.Size(169, 28)
        Me.T_Account.TabIndex = 1895
        Me.T_Account.Visible = False
        '
        'T_E_ID
        '
        Me.T_E_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_E_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_E_ID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_E_ID.ForeColor = System.Drawing.Color.Black
        Me.T_E_ID.Location = New System.Drawing.Point(48, 37)
        Me.T_E_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_E_ID.Name = "T_E_ID"
        Me.T_E_ID.Size = New System.Drawing.Size(407, 27)
        Me.T_E_ID.TabIndex = 1880
        '
        'T_S_ID
        '
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.Location = New System.Drawing.Point(761, 703)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(31, 34)
        Me.T_S_ID.TabIndex = 1894
        Me.T_S_ID.Visible = False
        '
        'T_Name
        '
        Me.T_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(48, 118)
        Me.T_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.ReadOnly = True
        Me.T_Name.Size = New System.Drawing.Size(412, 26)
        Me.T_Name.TabIndex = 1893
        Me.T_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(955, 632)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 1892
        Me.DG_DROP.Visible = False
        '
        'GB_Amounts
        '
        Me.GB_Amounts.Controls.Add(Me.L_Ounce_Price)
        Me.GB_Amounts.Controls.Add(Me.L_Main)
        Me.GB_Amounts.Controls.Add(Me.T_OUNCE_PRICE)
        Me.GB_Amounts.Controls.Add(Me.L_LBP)
        Me.GB_Amounts.Controls.Add(Me.T_AMOUNT_LBP)
        Me.GB_Amounts.Controls.Add(Me.T_AMOUNT_USD)
        Me.GB_Amounts.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.GB_Amounts.ForeColor = System.Drawing.Color.Black
        Me.GB_Amounts.Location = New System.Drawing.Point(640, 206)
        Me.GB_Amounts.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Amounts.Name = "GB_Amounts"
        Me.GB_Amounts.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GB_Amounts.Size = New System.Drawing.Size(490, 274)
        Me.GB_Amounts.TabIndex = 1888
        Me.GB_Amounts.TabStop = False
        Me.GB_Amounts.Text = "EXPENSE AMOUNT"
        '
        'L_Ounce_Price
        '
        Me.L_Ounce_Price.AutoSize = True
        Me.L_Ounce_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Ounce_Price.ForeColor = System.Drawing.Color.Black
        Me.L_Ounce_Price.Location = New System.Drawing.Point(9, 32)
        Me.L_Ounce_Price.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Ounce_Price.Name = "L_Ounce_Price"
        Me.L_Ounce_Price.Size = New System.Drawing.Size(131, 20)
        Me.L_Ounce_Price.TabIndex = 1875
        Me.L_Ounce_Price.Text = "OUNCE PRICE"
        Me.L_Ounce_Price.Visible = False
        '
        'L_Main
        '
        Me.L_Main.AutoSize = True
        Me.L_Main.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Main.ForeColor = System.Drawing.Color.Black
        Me.L_Main.Location = New System.Drawing.Point(9, 101)
        Me.L_Main.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Main.Name = "L_Main"
        Me.L_Main.Size = New System.Drawing.Size(46, 20)
        Me.L_Main.TabIndex = 54
        Me.L_Main.Text = "USD"
        '
        'T_OUNCE_PRICE
        '
        Me.T_OUNCE_PRICE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_OUNCE_PRICE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_OUNCE_PRICE.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_OUNCE_PRICE.ForeColor = System.Drawing.Color.Black
        Me.T_OUNCE_PRICE.Location = New System.Drawing.Point(14, 56)
        Me.T_OUNCE_PRICE.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_OUNCE_PRICE.Name = "T_OUNCE_PRICE"
        Me.T_OUNCE_PRICE.Size = New System.Drawing.Size(209, 27)
        Me.T_OUNCE_PRICE.TabIndex = 1874
        Me.T_OUNCE_PRICE.Visible = False
        '
        'L_LBP
        '
        Me.L_LBP.AutoSize = True
        Me.L_LBP.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_LBP.ForeColor = System.Drawing.Color.Black
        Me.L_LBP.Location = New System.Drawing.Point(261, 99)
        Me.L_LBP.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_LBP.Name = "L_LBP"
        Me.L_LBP.Size = New System.Drawing.Size(43, 20)
        Me.L_LBP.TabIndex = 53
        Me.L_LBP.Text = "LBP"
        '
        'T_AMOUNT_LBP
        '
        Me.T_AMOUNT_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_LBP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_LBP.Location = New System.Drawing.Point(265, 123)
        Me.T_AMOUNT_LBP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_AMOUNT_LBP.Name = "T_AMOUNT_LBP"
        Me.T_AMOUNT_LBP.Size = New System.Drawing.Size(209, 27)
        Me.T_AMOUNT_LBP.TabIndex = 9
        '
        'T_AMOUNT_USD
        '
        Me.T_AMOUNT_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_AMOUNT_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_AMOUNT_USD.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_USD.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_USD.Location = New System.Drawing.Point(14, 125)
        Me.T_AMOUNT_USD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_AMOUNT_USD.Name = "T_AMOUNT_USD"
        Me.T_AMOUNT_USD.Size = New System.Drawing.Size(209, 27)
        Me.T_AMOUNT_USD.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(760, 13)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 20)
        Me.Label2.TabIndex = 1887
        Me.Label2.Text = "ENTRY DATE"
        '
        'DTP_Expense_Date
        '
        Me.DTP_Expense_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Expense_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expense_Date.Location = New System.Drawing.Point(765, 38)
        Me.DTP_Expense_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Expense_Date.Name = "DTP_Expense_Date"
        Me.DTP_Expense_Date.Size = New System.Drawing.Size(209, 27)
        Me.DTP_Expense_Date.TabIndex = 1882
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(48, 536)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(5)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(1049, 54)
        Me.T_Remarks.TabIndex = 1883
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(48, 741)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(261, 54)
        Me.B_Save.TabIndex = 2019
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(836, 741)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(261, 54)
        Me.Button4.TabIndex = 2020
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.BackColor = System.Drawing.Color.Transparent
        Me.BP_Load_Client.BackgroundImage = CType(resources.GetObject("BP_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.BP_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BP_Load_Client.FlatAppearance.BorderSize = 0
        Me.BP_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.BP_Load_Client.Location = New System.Drawing.Point(465, 110)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(59, 36)
        Me.BP_Load_Client.TabIndex = 18634
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'B_Save_Print
        '
        Me.B_Save_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_Print.FlatAppearance.BorderSize = 0
        Me.B_Save_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Print.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Save_Print.ForeColor = System.Drawing.Color.White
        Me.B_Save_Print.Location = New System.Drawing.Point(486, 741)
        Me.B_Save_Print.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Print.Name = "B_Save_Print"
        Me.B_Save_Print.Size = New System.Drawing.Size(261, 54)
        Me.B_Save_Print.TabIndex = 18635
        Me.B_Save_Print.Text = "SAVE && PRINT"
        Me.B_Save_Print.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(506, 12)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18686
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(513, 37)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(209, 28)
        Me.CB_Warehouse.TabIndex = 18687
        '
        'CB_Add_Funds
        '
        Me.CB_Add_Funds.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_Funds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_Funds.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.CB_Add_Funds.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Funds.Location = New System.Drawing.Point(48, 683)
        Me.CB_Add_Funds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Add_Funds.Name = "CB_Add_Funds"
        Me.CB_Add_Funds.Size = New System.Drawing.Size(263, 36)
        Me.CB_Add_Funds.TabIndex = 18688
        Me.CB_Add_Funds.Text = "ADD GOLD TO FUNDS"
        Me.CB_Add_Funds.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(48, 94)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(356, 20)
        Me.Label4.TabIndex = 18687
        Me.Label4.Text = "CLICK ON LOUPE TO SELECT ACCOUNT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(88, 502)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 18689
        Me.Label3.Text = "REMARKS"
        '
        'Timer_Scale
        '
        '
        'L_NET_AMOUNT_TO_FUNDS
        '
        Me.L_NET_AMOUNT_TO_FUNDS.AutoSize = True
        Me.L_NET_AMOUNT_TO_FUNDS.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_NET_AMOUNT_TO_FUNDS.ForeColor = System.Drawing.Color.Black
        Me.L_NET_AMOUNT_TO_FUNDS.Location = New System.Drawing.Point(88, 595)
        Me.L_NET_AMOUNT_TO_FUNDS.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_NET_AMOUNT_TO_FUNDS.Name = "L_NET_AMOUNT_TO_FUNDS"
        Me.L_NET_AMOUNT_TO_FUNDS.Size = New System.Drawing.Size(223, 20)
        Me.L_NET_AMOUNT_TO_FUNDS.TabIndex = 1876
        Me.L_NET_AMOUNT_TO_FUNDS.Text = "NET AMOUNT TO FUNDS"
        '
        'L_NET_AMOUNT_TO_SUPPLIER_BALANNCE
        '
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.AutoSize = True
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.ForeColor = System.Drawing.Color.Black
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Location = New System.Drawing.Point(88, 632)
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Name = "L_NET_AMOUNT_TO_SUPPLIER_BALANNCE"
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Size = New System.Drawing.Size(339, 20)
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.TabIndex = 18690
        Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE.Text = "NET AMOUNT TO SUPPLIER BALANCE"
        '
        'L_Supplier_Money
        '
        Me.L_Supplier_Money.AutoSize = True
        Me.L_Supplier_Money.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Supplier_Money.ForeColor = System.Drawing.Color.Black
        Me.L_Supplier_Money.Location = New System.Drawing.Point(551, 94)
        Me.L_Supplier_Money.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Supplier_Money.Name = "L_Supplier_Money"
        Me.L_Supplier_Money.Size = New System.Drawing.Size(142, 20)
        Me.L_Supplier_Money.TabIndex = 18691
        Me.L_Supplier_Money.Text = "Supplier Money"
        '
        'L_Supplier_Gold
        '
        Me.L_Supplier_Gold.AutoSize = True
        Me.L_Supplier_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Supplier_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Supplier_Gold.Location = New System.Drawing.Point(551, 135)
        Me.L_Supplier_Gold.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Supplier_Gold.Name = "L_Supplier_Gold"
        Me.L_Supplier_Gold.Size = New System.Drawing.Size(125, 20)
        Me.L_Supplier_Gold.TabIndex = 18692
        Me.L_Supplier_Gold.Text = "Supplier Gold"
        '
        'CB_Due_Date_Flag
        '
        Me.CB_Due_Date_Flag.BackColor = System.Drawing.Color.Gray
        Me.CB_Due_Date_Flag.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Due_Date_Flag.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Due_Date_Flag.ForeColor = System.Drawing.Color.White
        Me.CB_Due_Date_Flag.Location = New System.Drawing.Point(918, 110)
        Me.CB_Due_Date_Flag.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Due_Date_Flag.Name = "CB_Due_Date_Flag"
        Me.CB_Due_Date_Flag.Size = New System.Drawing.Size(176, 24)
        Me.CB_Due_Date_Flag.TabIndex = 18694
        Me.CB_Due_Date_Flag.Text = "Due Date"
        Me.CB_Due_Date_Flag.UseVisualStyleBackColor = True
        '
        'DTP_Due_Date
        '
        Me.DTP_Due_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTP_Due_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Due_Date.Location = New System.Drawing.Point(918, 142)
        Me.DTP_Due_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Due_Date.Name = "DTP_Due_Date"
        Me.DTP_Due_Date.Size = New System.Drawing.Size(179, 26)
        Me.DTP_Due_Date.TabIndex = 18693
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(915, 86)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 20)
        Me.Label6.TabIndex = 18695
        Me.Label6.Text = "DUE DATE"
        '
        'B_Save_New
        '
        Me.B_Save_New.BackColor = System.Drawing.Color.Gray
        Me.B_Save_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_New.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_New.FlatAppearance.BorderSize = 0
        Me.B_Save_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_New.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Save_New.ForeColor = System.Drawing.Color.White
        Me.B_Save_New.Location = New System.Drawing.Point(48, 814)
        Me.B_Save_New.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_New.Name = "B_Save_New"
        Me.B_Save_New.Size = New System.Drawing.Size(261, 54)
        Me.B_Save_New.TabIndex = 18696
        Me.B_Save_New.Text = "Save && New"
        Me.B_Save_New.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Purchase_From_Supplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1160, 953)
        Me.Controls.Add(Me.B_Save_New)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CB_Due_Date_Flag)
        Me.Controls.Add(Me.DTP_Due_Date)
        Me.Controls.Add(Me.L_Supplier_Gold)
        Me.Controls.Add(Me.L_Supplier_Money)
        Me.Controls.Add(Me.L_NET_AMOUNT_TO_SUPPLIER_BALANNCE)
        Me.Controls.Add(Me.L_NET_AMOUNT_TO_FUNDS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_Add_Funds)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Save_Print)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.CB_Settle_Payment)
        Me.Controls.Add(Me.GB_Gold)
        Me.Controls.Add(Me.T_Account_Gold)
        Me.Controls.Add(Me.T_Balance_After)
        Me.Controls.Add(Me.T_Balance_Before)
        Me.Controls.Add(Me.T_Entry_Date_Time)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Account)
        Me.Controls.Add(Me.T_E_ID)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.GB_Amounts)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Expense_Date)
        Me.Controls.Add(Me.T_Remarks)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Purchase_From_Supplier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Gold Purchase"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Gold.ResumeLayout(False)
        Me.GB_Gold.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_Amounts.ResumeLayout(False)
        Me.GB_Amounts.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents CB_Settle_Payment As CheckBox
    Friend WithEvents GB_Gold As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Gold_Amount As TextBox
    Friend WithEvents T_Account_Gold As TextBox
    Friend WithEvents T_Balance_After As TextBox
    Friend WithEvents T_Balance_Before As TextBox
    Friend WithEvents T_Entry_Date_Time As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Account As TextBox
    Friend WithEvents T_E_ID As TextBox
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents T_Name As TextBox
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents GB_Amounts As GroupBox
    Friend WithEvents L_Main As Label
    Friend WithEvents L_LBP As Label
    Friend WithEvents T_AMOUNT_LBP As TextBox
    Friend WithEvents T_AMOUNT_USD As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_Expense_Date As DateTimePicker
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents B_Save As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents B_Save_Print As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents CB_Add_Funds As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents L_Weight As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Timer_Scale As Timer
    Friend WithEvents L_Ounce_Price As Label
    Friend WithEvents T_OUNCE_PRICE As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Loss_Percentage As TextBox
    Friend WithEvents L_NET_AMOUNT_TO_FUNDS As Label
    Friend WithEvents L_NET_AMOUNT_TO_SUPPLIER_BALANNCE As Label
    Friend WithEvents L_Supplier_Money As Label
    Friend WithEvents L_Supplier_Gold As Label
    Friend WithEvents CB_Due_Date_Flag As CheckBox
    Friend WithEvents DTP_Due_Date As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Grams_After_Loss As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Purity_B As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Purity_A As TextBox
    Friend WithEvents B_Save_New As Button
End Class
