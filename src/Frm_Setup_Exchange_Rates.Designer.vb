Partial Class Frm_Setup_Exchange_Rates
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Exchange_Rates))
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.L_Secondary_Selling = New System.Windows.Forms.Label()
        Me.T_LBP_Selling = New System.Windows.Forms.TextBox()
        Me.L_Secondary_Buying = New System.Windows.Forms.Label()
        Me.T_LBP_Buying = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_EUR_Buying = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_EUR_Selling = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.T_Buying_8K = New System.Windows.Forms.TextBox()
        Me.T_Buying_8K_Real = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_Selling_8K = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_Buying_16K = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Buying_16K_Real = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_Selling_16K = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_Buying_17K = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_Buying_17K_Real = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Selling_17K = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Buying_10K = New System.Windows.Forms.TextBox()
        Me.T_Buying_10K_Real = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_Selling_10K = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Buying_9K = New System.Windows.Forms.TextBox()
        Me.T_Buying_9K_Real = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Selling_9K = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Buying_22K = New System.Windows.Forms.TextBox()
        Me.T_Buying_22K_Real = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Selling_22K = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Buying_24K = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Buying_24K_Real = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Selling_24K = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Buying_14K = New System.Windows.Forms.TextBox()
        Me.T_Buying_21K = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Buying_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Buying_14K_Real = New System.Windows.Forms.TextBox()
        Me.T_Buying_21K_Real = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Buying_18K_Real = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Selling_14K = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Selling_21K = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Selling_18K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce_Price = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Silver_925_Buying = New System.Windows.Forms.TextBox()
        Me.T_Silver_Ounce_Price = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Silver_925_Selling = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Platinum_Buying_Price = New System.Windows.Forms.TextBox()
        Me.T_Platinum_Ounce_Price = New System.Windows.Forms.TextBox()
        Me.T_Platinum_Selling_Price = New System.Windows.Forms.TextBox()
        Me.T_Price_Per_Gram = New System.Windows.Forms.TextBox()
        Me.L_Gold_Price_Per_Gram = New System.Windows.Forms.Label()
        Me.L_Gold_Ounce_Secondary_Currency = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce_Price_Secondary = New System.Windows.Forms.TextBox()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(1474, 69)
        Me.DG1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(51, 74)
        Me.DG1.TabIndex = 19
        Me.DG1.Visible = False
        '
        'L_Secondary_Selling
        '
        Me.L_Secondary_Selling.AutoSize = True
        Me.L_Secondary_Selling.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Selling.Location = New System.Drawing.Point(51, 62)
        Me.L_Secondary_Selling.Name = "L_Secondary_Selling"
        Me.L_Secondary_Selling.Size = New System.Drawing.Size(175, 20)
        Me.L_Secondary_Selling.TabIndex = 18
        Me.L_Secondary_Selling.Text = "LBP => USD Selling"
        '
        'T_LBP_Selling
        '
        Me.T_LBP_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LBP_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LBP_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LBP_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_LBP_Selling.Location = New System.Drawing.Point(41, 85)
        Me.T_LBP_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_LBP_Selling.Name = "T_LBP_Selling"
        Me.T_LBP_Selling.Size = New System.Drawing.Size(215, 26)
        Me.T_LBP_Selling.TabIndex = 17
        Me.T_LBP_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Secondary_Buying
        '
        Me.L_Secondary_Buying.AutoSize = True
        Me.L_Secondary_Buying.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Buying.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Buying.Location = New System.Drawing.Point(403, 62)
        Me.L_Secondary_Buying.Name = "L_Secondary_Buying"
        Me.L_Secondary_Buying.Size = New System.Drawing.Size(177, 20)
        Me.L_Secondary_Buying.TabIndex = 21
        Me.L_Secondary_Buying.Text = "LBP => USD Buying"
        '
        'T_LBP_Buying
        '
        Me.T_LBP_Buying.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LBP_Buying.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LBP_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LBP_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_LBP_Buying.Location = New System.Drawing.Point(385, 85)
        Me.T_LBP_Buying.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_LBP_Buying.Name = "T_LBP_Buying"
        Me.T_LBP_Buying.Size = New System.Drawing.Size(215, 26)
        Me.T_LBP_Buying.TabIndex = 20
        Me.T_LBP_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(403, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(179, 20)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "USD => EUR Buying"
        Me.Label3.Visible = False
        '
        'T_EUR_Buying
        '
        Me.T_EUR_Buying.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EUR_Buying.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EUR_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EUR_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_EUR_Buying.Location = New System.Drawing.Point(385, 165)
        Me.T_EUR_Buying.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EUR_Buying.Name = "T_EUR_Buying"
        Me.T_EUR_Buying.Size = New System.Drawing.Size(215, 26)
        Me.T_EUR_Buying.TabIndex = 159
        Me.T_EUR_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EUR_Buying.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(51, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 20)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "USD => EUR Selling"
        Me.Label4.Visible = False
        '
        'T_EUR_Selling
        '
        Me.T_EUR_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EUR_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EUR_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EUR_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_EUR_Selling.Location = New System.Drawing.Point(41, 165)
        Me.T_EUR_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_EUR_Selling.Name = "T_EUR_Selling"
        Me.T_EUR_Selling.Size = New System.Drawing.Size(215, 26)
        Me.T_EUR_Selling.TabIndex = 157
        Me.T_EUR_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EUR_Selling.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.T_LBP_Selling)
        Me.GroupBox1.Controls.Add(Me.L_Secondary_Selling)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.T_LBP_Buying)
        Me.GroupBox1.Controls.Add(Me.T_EUR_Buying)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.L_Secondary_Buying)
        Me.GroupBox1.Controls.Add(Me.T_EUR_Selling)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 31)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(627, 234)
        Me.GroupBox1.TabIndex = 1885
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "CURRENCIES EXCHANGE RATES"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.T_Buying_8K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_8K_Real)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.T_Selling_8K)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.T_Buying_16K)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.T_Buying_16K_Real)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.T_Selling_16K)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.T_Buying_17K)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.T_Buying_17K_Real)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.T_Selling_17K)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.T_Buying_10K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_10K_Real)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.T_Selling_10K)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.T_Buying_9K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_9K_Real)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.T_Selling_9K)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.T_Buying_22K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_22K_Real)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.T_Selling_22K)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.T_Buying_24K)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.T_Buying_24K_Real)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.T_Selling_24K)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.T_Buying_14K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_21K)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.T_Buying_18K)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.T_Buying_14K_Real)
        Me.GroupBox3.Controls.Add(Me.T_Buying_21K_Real)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.T_Buying_18K_Real)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.T_Selling_14K)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.T_Selling_21K)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.T_Selling_18K)
        Me.GroupBox3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 361)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(1605, 292)
        Me.GroupBox3.TabIndex = 1887
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GOLD RATES"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(2, 245)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(232, 20)
        Me.Label43.TabIndex = 224
        Me.Label43.Text = "(BUYING FROM CLIENTS)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(323, 202)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 20)
        Me.Label40.TabIndex = 223
        Me.Label40.Text = "8K"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(322, 113)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 20)
        Me.Label41.TabIndex = 222
        Me.Label41.Text = "8K"
        '
        'T_Buying_8K
        '
        Me.T_Buying_8K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_8K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_8K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_8K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_8K.Location = New System.Drawing.Point(318, 225)
        Me.T_Buying_8K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_8K.Name = "T_Buying_8K"
        Me.T_Buying_8K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_8K.TabIndex = 221
        Me.T_Buying_8K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_8K_Real
        '
        Me.T_Buying_8K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_8K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_8K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_8K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_8K_Real.Location = New System.Drawing.Point(318, 138)
        Me.T_Buying_8K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_8K_Real.Name = "T_Buying_8K_Real"
        Me.T_Buying_8K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_8K_Real.TabIndex = 220
        Me.T_Buying_8K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(324, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 20)
        Me.Label42.TabIndex = 219
        Me.Label42.Text = "8K"
        '
        'T_Selling_8K
        '
        Me.T_Selling_8K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_8K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_8K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_8K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_8K.Location = New System.Drawing.Point(318, 54)
        Me.T_Selling_8K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_8K.Name = "T_Selling_8K"
        Me.T_Selling_8K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_8K.TabIndex = 218
        Me.T_Selling_8K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(844, 202)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 20)
        Me.Label37.TabIndex = 217
        Me.Label37.Text = "16K"
        '
        'T_Buying_16K
        '
        Me.T_Buying_16K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_16K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_16K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_16K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_16K.Location = New System.Drawing.Point(834, 225)
        Me.T_Buying_16K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_16K.Name = "T_Buying_16K"
        Me.T_Buying_16K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_16K.TabIndex = 216
        Me.T_Buying_16K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(844, 113)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(39, 20)
        Me.Label38.TabIndex = 215
        Me.Label38.Text = "16K"
        '
        'T_Buying_16K_Real
        '
        Me.T_Buying_16K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_16K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_16K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_16K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_16K_Real.Location = New System.Drawing.Point(834, 138)
        Me.T_Buying_16K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_16K_Real.Name = "T_Buying_16K_Real"
        Me.T_Buying_16K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_16K_Real.TabIndex = 214
        Me.T_Buying_16K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(844, 28)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 20)
        Me.Label39.TabIndex = 213
        Me.Label39.Text = "16K"
        '
        'T_Selling_16K
        '
        Me.T_Selling_16K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_16K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_16K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_16K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_16K.Location = New System.Drawing.Point(834, 54)
        Me.T_Selling_16K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_16K.Name = "T_Selling_16K"
        Me.T_Selling_16K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_16K.TabIndex = 212
        Me.T_Selling_16K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(972, 202)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(39, 20)
        Me.Label34.TabIndex = 211
        Me.Label34.Text = "17K"
        '
        'T_Buying_17K
        '
        Me.T_Buying_17K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_17K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_17K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_17K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_17K.Location = New System.Drawing.Point(962, 225)
        Me.T_Buying_17K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_17K.Name = "T_Buying_17K"
        Me.T_Buying_17K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_17K.TabIndex = 210
        Me.T_Buying_17K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(972, 113)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(39, 20)
        Me.Label35.TabIndex = 209
        Me.Label35.Text = "17K"
        '
        'T_Buying_17K_Real
        '
        Me.T_Buying_17K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_17K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_17K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_17K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_17K_Real.Location = New System.Drawing.Point(962, 138)
        Me.T_Buying_17K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_17K_Real.Name = "T_Buying_17K_Real"
        Me.T_Buying_17K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_17K_Real.TabIndex = 208
        Me.T_Buying_17K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(972, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(39, 20)
        Me.Label36.TabIndex = 207
        Me.Label36.Text = "17K"
        '
        'T_Selling_17K
        '
        Me.T_Selling_17K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_17K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_17K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_17K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_17K.Location = New System.Drawing.Point(962, 54)
        Me.T_Selling_17K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_17K.Name = "T_Selling_17K"
        Me.T_Selling_17K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_17K.TabIndex = 206
        Me.T_Selling_17K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(583, 202)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 20)
        Me.Label31.TabIndex = 205
        Me.Label31.Text = "10K"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(582, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 20)
        Me.Label32.TabIndex = 204
        Me.Label32.Text = "10K"
        '
        'T_Buying_10K
        '
        Me.T_Buying_10K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_10K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_10K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_10K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_10K.Location = New System.Drawing.Point(578, 225)
        Me.T_Buying_10K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_10K.Name = "T_Buying_10K"
        Me.T_Buying_10K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_10K.TabIndex = 203
        Me.T_Buying_10K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_10K_Real
        '
        Me.T_Buying_10K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_10K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_10K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_10K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_10K_Real.Location = New System.Drawing.Point(578, 138)
        Me.T_Buying_10K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_10K_Real.Name = "T_Buying_10K_Real"
        Me.T_Buying_10K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_10K_Real.TabIndex = 202
        Me.T_Buying_10K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(584, 28)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 20)
        Me.Label33.TabIndex = 201
        Me.Label33.Text = "10K"
        '
        'T_Selling_10K
        '
        Me.T_Selling_10K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_10K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_10K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_10K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_10K.Location = New System.Drawing.Point(578, 54)
        Me.T_Selling_10K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_10K.Name = "T_Selling_10K"
        Me.T_Selling_10K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_10K.TabIndex = 200
        Me.T_Selling_10K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(453, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 199
        Me.Label2.Text = "9K"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(452, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 20)
        Me.Label1.TabIndex = 198
        Me.Label1.Text = "9K"
        '
        'T_Buying_9K
        '
        Me.T_Buying_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_9K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_9K.Location = New System.Drawing.Point(448, 225)
        Me.T_Buying_9K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_9K.Name = "T_Buying_9K"
        Me.T_Buying_9K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_9K.TabIndex = 197
        Me.T_Buying_9K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_9K_Real
        '
        Me.T_Buying_9K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_9K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_9K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_9K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_9K_Real.Location = New System.Drawing.Point(448, 138)
        Me.T_Buying_9K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_9K_Real.Name = "T_Buying_9K_Real"
        Me.T_Buying_9K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_9K_Real.TabIndex = 195
        Me.T_Buying_9K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(454, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 20)
        Me.Label27.TabIndex = 194
        Me.Label27.Text = "9K"
        '
        'T_Selling_9K
        '
        Me.T_Selling_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_9K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_9K.Location = New System.Drawing.Point(448, 54)
        Me.T_Selling_9K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_9K.Name = "T_Selling_9K"
        Me.T_Selling_9K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_9K.TabIndex = 193
        Me.T_Selling_9K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(1367, 202)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 20)
        Me.Label22.TabIndex = 192
        Me.Label22.Text = "22K"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(1367, 113)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 20)
        Me.Label21.TabIndex = 191
        Me.Label21.Text = "22K"
        '
        'T_Buying_22K
        '
        Me.T_Buying_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_22K.Location = New System.Drawing.Point(1357, 225)
        Me.T_Buying_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_22K.Name = "T_Buying_22K"
        Me.T_Buying_22K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_22K.TabIndex = 190
        Me.T_Buying_22K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_22K_Real
        '
        Me.T_Buying_22K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_22K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_22K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_22K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_22K_Real.Location = New System.Drawing.Point(1357, 138)
        Me.T_Buying_22K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_22K_Real.Name = "T_Buying_22K_Real"
        Me.T_Buying_22K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_22K_Real.TabIndex = 188
        Me.T_Buying_22K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(1367, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 20)
        Me.Label23.TabIndex = 187
        Me.Label23.Text = "22K"
        '
        'T_Selling_22K
        '
        Me.T_Selling_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_22K.Location = New System.Drawing.Point(1357, 54)
        Me.T_Selling_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_22K.Name = "T_Selling_22K"
        Me.T_Selling_22K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_22K.TabIndex = 186
        Me.T_Selling_22K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(1488, 201)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 20)
        Me.Label5.TabIndex = 185
        Me.Label5.Text = "24K"
        '
        'T_Buying_24K
        '
        Me.T_Buying_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_24K.Location = New System.Drawing.Point(1481, 225)
        Me.T_Buying_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_24K.Name = "T_Buying_24K"
        Me.T_Buying_24K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_24K.TabIndex = 184
        Me.T_Buying_24K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(1485, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 20)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "24K"
        '
        'T_Buying_24K_Real
        '
        Me.T_Buying_24K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_24K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_24K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_24K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_24K_Real.Location = New System.Drawing.Point(1481, 136)
        Me.T_Buying_24K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_24K_Real.Name = "T_Buying_24K_Real"
        Me.T_Buying_24K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_24K_Real.TabIndex = 182
        Me.T_Buying_24K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(1484, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 20)
        Me.Label20.TabIndex = 181
        Me.Label20.Text = "24K"
        '
        'T_Selling_24K
        '
        Me.T_Selling_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_24K.Location = New System.Drawing.Point(1481, 53)
        Me.T_Selling_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_24K.Name = "T_Selling_24K"
        Me.T_Selling_24K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_24K.TabIndex = 180
        Me.T_Selling_24K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(719, 202)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 20)
        Me.Label12.TabIndex = 179
        Me.Label12.Text = "14K"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(1239, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 20)
        Me.Label14.TabIndex = 178
        Me.Label14.Text = "21K"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(1110, 202)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 20)
        Me.Label18.TabIndex = 177
        Me.Label18.Text = "18K"
        '
        'T_Buying_14K
        '
        Me.T_Buying_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_14K.Location = New System.Drawing.Point(709, 225)
        Me.T_Buying_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_14K.Name = "T_Buying_14K"
        Me.T_Buying_14K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_14K.TabIndex = 176
        Me.T_Buying_14K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_21K
        '
        Me.T_Buying_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_21K.Location = New System.Drawing.Point(1229, 225)
        Me.T_Buying_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_21K.Name = "T_Buying_21K"
        Me.T_Buying_21K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_21K.TabIndex = 175
        Me.T_Buying_21K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(6, 225)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(208, 20)
        Me.Label19.TabIndex = 173
        Me.Label19.Text = "BUYING PRICE / GRAM"
        '
        'T_Buying_18K
        '
        Me.T_Buying_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_18K.Location = New System.Drawing.Point(1100, 225)
        Me.T_Buying_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_18K.Name = "T_Buying_18K"
        Me.T_Buying_18K.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_18K.TabIndex = 174
        Me.T_Buying_18K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(719, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 20)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "14K"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(1239, 113)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(39, 20)
        Me.Label16.TabIndex = 171
        Me.Label16.Text = "21K"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(1110, 113)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 20)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "18K"
        '
        'T_Buying_14K_Real
        '
        Me.T_Buying_14K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_14K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_14K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_14K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_14K_Real.Location = New System.Drawing.Point(709, 138)
        Me.T_Buying_14K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_14K_Real.Name = "T_Buying_14K_Real"
        Me.T_Buying_14K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_14K_Real.TabIndex = 168
        Me.T_Buying_14K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_21K_Real
        '
        Me.T_Buying_21K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_21K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_21K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_21K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_21K_Real.Location = New System.Drawing.Point(1229, 138)
        Me.T_Buying_21K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_21K_Real.Name = "T_Buying_21K_Real"
        Me.T_Buying_21K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_21K_Real.TabIndex = 166
        Me.T_Buying_21K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(3, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(260, 20)
        Me.Label13.TabIndex = 163
        Me.Label13.Text = "BUYING PRICE REAL / GRAM"
        '
        'T_Buying_18K_Real
        '
        Me.T_Buying_18K_Real.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Buying_18K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_18K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_18K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_18K_Real.Location = New System.Drawing.Point(1100, 138)
        Me.T_Buying_18K_Real.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Buying_18K_Real.Name = "T_Buying_18K_Real"
        Me.T_Buying_18K_Real.Size = New System.Drawing.Size(108, 26)
        Me.T_Buying_18K_Real.TabIndex = 164
        Me.T_Buying_18K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(719, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "14K"
        '
        'T_Selling_14K
        '
        Me.T_Selling_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_14K.Location = New System.Drawing.Point(709, 54)
        Me.T_Selling_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_14K.Name = "T_Selling_14K"
        Me.T_Selling_14K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_14K.TabIndex = 161
        Me.T_Selling_14K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1239, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 20)
        Me.Label9.TabIndex = 160
        Me.Label9.Text = "21K"
        '
        'T_Selling_21K
        '
        Me.T_Selling_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_21K.Location = New System.Drawing.Point(1229, 54)
        Me.T_Selling_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_21K.Name = "T_Selling_21K"
        Me.T_Selling_21K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_21K.TabIndex = 159
        Me.T_Selling_21K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(3, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 20)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "SELLING PRICE / GRAM"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1110, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 20)
        Me.Label8.TabIndex = 158
        Me.Label8.Text = "18K"
        '
        'T_Selling_18K
        '
        Me.T_Selling_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_18K.Location = New System.Drawing.Point(1100, 54)
        Me.T_Selling_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Selling_18K.Name = "T_Selling_18K"
        Me.T_Selling_18K.Size = New System.Drawing.Size(108, 26)
        Me.T_Selling_18K.TabIndex = 157
        Me.T_Selling_18K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(34, 287)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(187, 20)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "GOLD OUNCE PRICE"
        '
        'T_Gold_Ounce_Price
        '
        Me.T_Gold_Ounce_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Ounce_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Ounce_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_Gold_Ounce_Price.Location = New System.Drawing.Point(32, 311)
        Me.T_Gold_Ounce_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_Ounce_Price.Name = "T_Gold_Ounce_Price"
        Me.T_Gold_Ounce_Price.Size = New System.Drawing.Size(215, 26)
        Me.T_Gold_Ounce_Price.TabIndex = 161
        Me.T_Gold_Ounce_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.T_Silver_925_Buying)
        Me.GroupBox2.Controls.Add(Me.T_Silver_Ounce_Price)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.T_Silver_925_Selling)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(703, 31)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(778, 121)
        Me.GroupBox2.TabIndex = 1886
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SILVER EXCHANGE RATES"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(19, 62)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(198, 20)
        Me.Label25.TabIndex = 1889
        Me.Label25.Text = "SILVER OUNCE PRICE"
        '
        'T_Silver_925_Buying
        '
        Me.T_Silver_925_Buying.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Silver_925_Buying.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Silver_925_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Silver_925_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_Silver_925_Buying.Location = New System.Drawing.Point(294, 83)
        Me.T_Silver_925_Buying.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Silver_925_Buying.Name = "T_Silver_925_Buying"
        Me.T_Silver_925_Buying.Size = New System.Drawing.Size(215, 26)
        Me.T_Silver_925_Buying.TabIndex = 17
        Me.T_Silver_925_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Silver_Ounce_Price
        '
        Me.T_Silver_Ounce_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Silver_Ounce_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Silver_Ounce_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Silver_Ounce_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_Silver_Ounce_Price.Location = New System.Drawing.Point(24, 83)
        Me.T_Silver_Ounce_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Silver_Ounce_Price.Name = "T_Silver_Ounce_Price"
        Me.T_Silver_Ounce_Price.Size = New System.Drawing.Size(215, 26)
        Me.T_Silver_Ounce_Price.TabIndex = 1888
        Me.T_Silver_Ounce_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(305, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 20)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "BUYING"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(545, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 20)
        Me.Label26.TabIndex = 158
        Me.Label26.Text = "SELLING"
        '
        'T_Silver_925_Selling
        '
        Me.T_Silver_925_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Silver_925_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Silver_925_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Silver_925_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Silver_925_Selling.Location = New System.Drawing.Point(534, 83)
        Me.T_Silver_925_Selling.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Silver_925_Selling.Name = "T_Silver_925_Selling"
        Me.T_Silver_925_Selling.Size = New System.Drawing.Size(215, 26)
        Me.T_Silver_925_Selling.TabIndex = 157
        Me.T_Silver_925_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(334, 661)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(221, 75)
        Me.Button2.TabIndex = 2012
        Me.Button2.Text = "UPDATE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(905, 661)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(221, 75)
        Me.Button3.TabIndex = 2013
        Me.Button3.Text = "CLOSE"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.T_Platinum_Buying_Price)
        Me.GroupBox4.Controls.Add(Me.T_Platinum_Ounce_Price)
        Me.GroupBox4.Controls.Add(Me.T_Platinum_Selling_Price)
        Me.GroupBox4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(703, 160)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(778, 121)
        Me.GroupBox4.TabIndex = 1890
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "SILVER EXCHANGE RATES"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(298, 59)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(78, 20)
        Me.Label29.TabIndex = 1890
        Me.Label29.Text = "BUYING"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(538, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(85, 20)
        Me.Label30.TabIndex = 1891
        Me.Label30.Text = "SELLING"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(19, 59)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 20)
        Me.Label28.TabIndex = 1889
        Me.Label28.Text = "PLATINUM OUNCE PRICE"
        '
        'T_Platinum_Buying_Price
        '
        Me.T_Platinum_Buying_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Platinum_Buying_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Platinum_Buying_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Platinum_Buying_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Platinum_Buying_Price.Location = New System.Drawing.Point(294, 83)
        Me.T_Platinum_Buying_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Platinum_Buying_Price.Name = "T_Platinum_Buying_Price"
        Me.T_Platinum_Buying_Price.Size = New System.Drawing.Size(215, 26)
        Me.T_Platinum_Buying_Price.TabIndex = 17
        Me.T_Platinum_Buying_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Platinum_Ounce_Price
        '
        Me.T_Platinum_Ounce_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Platinum_Ounce_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Platinum_Ounce_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Platinum_Ounce_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_Platinum_Ounce_Price.Location = New System.Drawing.Point(22, 83)
        Me.T_Platinum_Ounce_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Platinum_Ounce_Price.Name = "T_Platinum_Ounce_Price"
        Me.T_Platinum_Ounce_Price.Size = New System.Drawing.Size(215, 26)
        Me.T_Platinum_Ounce_Price.TabIndex = 1888
        Me.T_Platinum_Ounce_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Platinum_Selling_Price
        '
        Me.T_Platinum_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Platinum_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Platinum_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Platinum_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Platinum_Selling_Price.Location = New System.Drawing.Point(534, 83)
        Me.T_Platinum_Selling_Price.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Platinum_Selling_Price.Name = "T_Platinum_Selling_Price"
        Me.T_Platinum_Selling_Price.Size = New System.Drawing.Size(215, 26)
        Me.T_Platinum_Selling_Price.TabIndex = 157
        Me.T_Platinum_Selling_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Price_Per_Gram
        '
        Me.T_Price_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Price_Per_Gram.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_Price_Per_Gram.Location = New System.Drawing.Point(649, 328)
        Me.T_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Price_Per_Gram.Name = "T_Price_Per_Gram"
        Me.T_Price_Per_Gram.Size = New System.Drawing.Size(215, 26)
        Me.T_Price_Per_Gram.TabIndex = 2014
        Me.T_Price_Per_Gram.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Gold_Price_Per_Gram
        '
        Me.L_Gold_Price_Per_Gram.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Price_Per_Gram.Location = New System.Drawing.Point(645, 299)
        Me.L_Gold_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Gold_Price_Per_Gram.Name = "L_Gold_Price_Per_Gram"
        Me.L_Gold_Price_Per_Gram.Size = New System.Drawing.Size(188, 24)
        Me.L_Gold_Price_Per_Gram.TabIndex = 2015
        Me.L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram"
        '
        'L_Gold_Ounce_Secondary_Currency
        '
        Me.L_Gold_Ounce_Secondary_Currency.AutoSize = True
        Me.L_Gold_Ounce_Secondary_Currency.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Ounce_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Ounce_Secondary_Currency.Location = New System.Drawing.Point(882, 299)
        Me.L_Gold_Ounce_Secondary_Currency.Name = "L_Gold_Ounce_Secondary_Currency"
        Me.L_Gold_Ounce_Secondary_Currency.Size = New System.Drawing.Size(312, 20)
        Me.L_Gold_Ounce_Secondary_Currency.TabIndex = 2017
        Me.L_Gold_Ounce_Secondary_Currency.Text = "Gold Ounce In Secondary Currency"
        '
        'T_Gold_Ounce_Price_Secondary
        '
        Me.T_Gold_Ounce_Price_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Ounce_Price_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Price_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Ounce_Price_Secondary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.T_Gold_Ounce_Price_Secondary.Location = New System.Drawing.Point(886, 328)
        Me.T_Gold_Ounce_Price_Secondary.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_Ounce_Price_Secondary.Name = "T_Gold_Ounce_Price_Secondary"
        Me.T_Gold_Ounce_Price_Secondary.Size = New System.Drawing.Size(235, 26)
        Me.T_Gold_Ounce_Price_Secondary.TabIndex = 2016
        Me.T_Gold_Ounce_Price_Secondary.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Setup_Exchange_Rates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1649, 758)
        Me.Controls.Add(Me.L_Gold_Ounce_Secondary_Currency)
        Me.Controls.Add(Me.T_Gold_Ounce_Price_Secondary)
        Me.Controls.Add(Me.L_Gold_Price_Per_Gram)
        Me.Controls.Add(Me.T_Price_Per_Gram)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.T_Gold_Ounce_Price)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Frm_Setup_Exchange_Rates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup -> Exchange Rate"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
