Partial Class Frm_Operations_Production_Dashboard
    Inherits System.Windows.Forms.Form

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Production_Dashboard))
        Me.DG_Employees = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.T_Employee_Filter = New System.Windows.Forms.TextBox()
        Me.DG_Employee_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CB_S_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.P_Employee_Actions = New System.Windows.Forms.Panel()
        Me.CB_Description = New System.Windows.Forms.ComboBox()
        Me.B_OUT = New System.Windows.Forms.Button()
        Me.B_IN = New System.Windows.Forms.Button()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Gold_Amount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.L_Employee_Name = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Total_In = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Out = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Total_Diff = New System.Windows.Forms.TextBox()
        Me.DG_Loss_Details = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.P_Transaction_Details = New System.Windows.Forms.Panel()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.CB_Loss_Type = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Loss_Value = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_New_Out = New System.Windows.Forms.TextBox()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_New_IN = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DG_Details_Description = New System.Windows.Forms.DataGridView()
        Me.RB_TF_18 = New System.Windows.Forms.RadioButton()
        Me.RB_TF_995 = New System.Windows.Forms.RadioButton()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_TF_Safe_Gold_Balance_18K = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_TF_Safe_Gold_Balance_995 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.T_TF_Transfer_Amount_18K = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.T_TF_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.B_TF_Safe_Supp1 = New System.Windows.Forms.Button()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Cashier_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.L_Main_Cashier = New System.Windows.Forms.Label()
        Me.T_Cashier_Balance_USD = New System.Windows.Forms.TextBox()
        Me.L_Secondary_Safe = New System.Windows.Forms.Label()
        Me.T_Safe_Secondary_Balance = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_995 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_22K = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Safe_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.T_Safe_Gold_Balance_24K = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_14K = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_21K = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_18K = New System.Windows.Forms.TextBox()
        Me.L_Main_Safe = New System.Windows.Forms.Label()
        Me.T_Safe_Usd_Balance = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Supplier1 = New System.Windows.Forms.TextBox()
        Me.T_Supplier2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.DG_Employees, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Employee_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.P_Employee_Actions.SuspendLayout()
        CType(Me.DG_Loss_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Transaction_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details_Description, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Employees
        '
        Me.DG_Employees.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Employees.BackgroundColor = System.Drawing.Color.White
        Me.DG_Employees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Employees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Employees.DefaultCellStyle = DataGridViewCellStyle11
        Me.DG_Employees.Location = New System.Drawing.Point(3, 68)
        Me.DG_Employees.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Employees.Name = "DG_Employees"
        Me.DG_Employees.RowHeadersVisible = False
        Me.DG_Employees.RowHeadersWidth = 57
        Me.DG_Employees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Employees.Size = New System.Drawing.Size(663, 328)
        Me.DG_Employees.TabIndex = 181
        '
        'Column1
        '
        Me.Column1.HeaderText = "Details"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 57
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(15, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(130, 18)
        Me.Label42.TabIndex = 2044
        Me.Label42.Text = "Employee Filter"
        '
        'T_Employee_Filter
        '
        Me.T_Employee_Filter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Employee_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Employee_Filter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Employee_Filter.ForeColor = System.Drawing.Color.Black
        Me.T_Employee_Filter.Location = New System.Drawing.Point(185, 15)
        Me.T_Employee_Filter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Employee_Filter.Name = "T_Employee_Filter"
        Me.T_Employee_Filter.Size = New System.Drawing.Size(278, 26)
        Me.T_Employee_Filter.TabIndex = 2043
        '
        'DG_Employee_Details
        '
        Me.DG_Employee_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Employee_Details.ColumnHeadersHeight = 29
        Me.DG_Employee_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Employee_Details.DefaultCellStyle = DataGridViewCellStyle12
        Me.DG_Employee_Details.Location = New System.Drawing.Point(691, 68)
        Me.DG_Employee_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Employee_Details.Name = "DG_Employee_Details"
        Me.DG_Employee_Details.RowHeadersVisible = False
        Me.DG_Employee_Details.RowHeadersWidth = 57
        Me.DG_Employee_Details.RowTemplate.Height = 50
        Me.DG_Employee_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Employee_Details.Size = New System.Drawing.Size(889, 650)
        Me.DG_Employee_Details.TabIndex = 2045
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Width = 67
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1723, 939)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(195, 54)
        Me.B_Close.TabIndex = 2046
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CB_S_Stock_Type)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(674, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(881, 54)
        Me.GroupBox1.TabIndex = 18696
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Item Entry Date"
        '
        'CB_S_Stock_Type
        '
        Me.CB_S_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Stock_Type.FormattingEnabled = True
        Me.CB_S_Stock_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver", "Platinum"})
        Me.CB_S_Stock_Type.Location = New System.Drawing.Point(775, 17)
        Me.CB_S_Stock_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Stock_Type.Name = "CB_S_Stock_Type"
        Me.CB_S_Stock_Type.Size = New System.Drawing.Size(98, 28)
        Me.CB_S_Stock_Type.TabIndex = 18712
        Me.CB_S_Stock_Type.Tag = ""
        Me.CB_S_Stock_Type.Text = "18K"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(663, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 18)
        Me.Label10.TabIndex = 18713
        Me.Label10.Text = "Stock Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(197, 24)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 18)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(275, 21)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(446, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 18)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(494, 19)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'P_Employee_Actions
        '
        Me.P_Employee_Actions.Controls.Add(Me.CB_Description)
        Me.P_Employee_Actions.Controls.Add(Me.B_OUT)
        Me.P_Employee_Actions.Controls.Add(Me.B_IN)
        Me.P_Employee_Actions.Controls.Add(Me.CB_Stock_Type)
        Me.P_Employee_Actions.Controls.Add(Me.Label9)
        Me.P_Employee_Actions.Controls.Add(Me.Label8)
        Me.P_Employee_Actions.Controls.Add(Me.T_Gold_Amount)
        Me.P_Employee_Actions.Controls.Add(Me.Label7)
        Me.P_Employee_Actions.Controls.Add(Me.L_Employee_Name)
        Me.P_Employee_Actions.Location = New System.Drawing.Point(5, 403)
        Me.P_Employee_Actions.Name = "P_Employee_Actions"
        Me.P_Employee_Actions.Size = New System.Drawing.Size(645, 198)
        Me.P_Employee_Actions.TabIndex = 18697
        '
        'CB_Description
        '
        Me.CB_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Description.ForeColor = System.Drawing.Color.Black
        Me.CB_Description.FormattingEnabled = True
        Me.CB_Description.Location = New System.Drawing.Point(181, 41)
        Me.CB_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Description.Name = "CB_Description"
        Me.CB_Description.Size = New System.Drawing.Size(414, 28)
        Me.CB_Description.TabIndex = 18719
        Me.CB_Description.Tag = ""
        '
        'B_OUT
        '
        Me.B_OUT.BackColor = System.Drawing.Color.Gray
        Me.B_OUT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_OUT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_OUT.FlatAppearance.BorderSize = 0
        Me.B_OUT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_OUT.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_OUT.ForeColor = System.Drawing.Color.White
        Me.B_OUT.Location = New System.Drawing.Point(442, 124)
        Me.B_OUT.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_OUT.Name = "B_OUT"
        Me.B_OUT.Size = New System.Drawing.Size(153, 54)
        Me.B_OUT.TabIndex = 18712
        Me.B_OUT.Text = "OUT"
        Me.B_OUT.UseVisualStyleBackColor = False
        '
        'B_IN
        '
        Me.B_IN.BackColor = System.Drawing.Color.Gray
        Me.B_IN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_IN.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_IN.FlatAppearance.BorderSize = 0
        Me.B_IN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_IN.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_IN.ForeColor = System.Drawing.Color.White
        Me.B_IN.Location = New System.Drawing.Point(180, 124)
        Me.B_IN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_IN.Name = "B_IN"
        Me.B_IN.Size = New System.Drawing.Size(153, 54)
        Me.B_IN.TabIndex = 18706
        Me.B_IN.Text = "IN"
        Me.B_IN.UseVisualStyleBackColor = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver", "Platinum"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(497, 83)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(98, 28)
        Me.CB_Stock_Type.TabIndex = 18710
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(385, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 20)
        Me.Label9.TabIndex = 18711
        Me.Label9.Text = "Stock Type"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(40, 83)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 18)
        Me.Label8.TabIndex = 18709
        Me.Label8.Text = "Gold Amount"
        '
        'T_Gold_Amount
        '
        Me.T_Gold_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Amount.Location = New System.Drawing.Point(181, 80)
        Me.T_Gold_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Gold_Amount.Name = "T_Gold_Amount"
        Me.T_Gold_Amount.Size = New System.Drawing.Size(157, 26)
        Me.T_Gold_Amount.TabIndex = 18708
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(38, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 18)
        Me.Label7.TabIndex = 18707
        Me.Label7.Text = "Description"
        '
        'L_Employee_Name
        '
        Me.L_Employee_Name.AutoSize = True
        Me.L_Employee_Name.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Employee_Name.ForeColor = System.Drawing.Color.Black
        Me.L_Employee_Name.Location = New System.Drawing.Point(10, 11)
        Me.L_Employee_Name.Name = "L_Employee_Name"
        Me.L_Employee_Name.Size = New System.Drawing.Size(133, 18)
        Me.L_Employee_Name.TabIndex = 2045
        Me.L_Employee_Name.Text = "Employee Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1294, 812)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 18)
        Me.Label3.TabIndex = 18699
        Me.Label3.Text = "Total IN"
        '
        'T_Total_In
        '
        Me.T_Total_In.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_In.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_In.ForeColor = System.Drawing.Color.Black
        Me.T_Total_In.Location = New System.Drawing.Point(1399, 807)
        Me.T_Total_In.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_In.Name = "T_Total_In"
        Me.T_Total_In.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_In.TabIndex = 18698
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(1294, 847)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 18)
        Me.Label1.TabIndex = 18701
        Me.Label1.Text = "Total OUT"
        '
        'T_Total_Out
        '
        Me.T_Total_Out.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Out.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Out.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Out.Location = New System.Drawing.Point(1399, 841)
        Me.T_Total_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Out.Name = "T_Total_Out"
        Me.T_Total_Out.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_Out.TabIndex = 18700
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1294, 880)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 18)
        Me.Label2.TabIndex = 18703
        Me.Label2.Text = "Total DIFF"
        '
        'T_Total_Diff
        '
        Me.T_Total_Diff.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Diff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Diff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Diff.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Diff.Location = New System.Drawing.Point(1399, 875)
        Me.T_Total_Diff.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Total_Diff.Name = "T_Total_Diff"
        Me.T_Total_Diff.Size = New System.Drawing.Size(148, 26)
        Me.T_Total_Diff.TabIndex = 18702
        '
        'DG_Loss_Details
        '
        Me.DG_Loss_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Loss_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Loss_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Loss_Details.DefaultCellStyle = DataGridViewCellStyle13
        Me.DG_Loss_Details.Location = New System.Drawing.Point(1553, 68)
        Me.DG_Loss_Details.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Loss_Details.Name = "DG_Loss_Details"
        Me.DG_Loss_Details.RowHeadersVisible = False
        Me.DG_Loss_Details.RowHeadersWidth = 57
        Me.DG_Loss_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Loss_Details.Size = New System.Drawing.Size(427, 404)
        Me.DG_Loss_Details.TabIndex = 18704
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(1567, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 18)
        Me.Label6.TabIndex = 18705
        Me.Label6.Text = "Loss Details For All"
        '
        'P_Transaction_Details
        '
        Me.P_Transaction_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Transaction_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Transaction_Details.Controls.Add(Me.Label16)
        Me.P_Transaction_Details.Controls.Add(Me.T_Description)
        Me.P_Transaction_Details.Controls.Add(Me.B_Print)
        Me.P_Transaction_Details.Controls.Add(Me.B_Delete)
        Me.P_Transaction_Details.Controls.Add(Me.CB_Loss_Type)
        Me.P_Transaction_Details.Controls.Add(Me.Label15)
        Me.P_Transaction_Details.Controls.Add(Me.Label14)
        Me.P_Transaction_Details.Controls.Add(Me.T_Loss_Value)
        Me.P_Transaction_Details.Controls.Add(Me.Label13)
        Me.P_Transaction_Details.Controls.Add(Me.T_New_Out)
        Me.P_Transaction_Details.Controls.Add(Me.B_Update)
        Me.P_Transaction_Details.Controls.Add(Me.Label12)
        Me.P_Transaction_Details.Controls.Add(Me.T_New_IN)
        Me.P_Transaction_Details.Location = New System.Drawing.Point(666, 735)
        Me.P_Transaction_Details.Name = "P_Transaction_Details"
        Me.P_Transaction_Details.Size = New System.Drawing.Size(618, 426)
        Me.P_Transaction_Details.TabIndex = 18713
        Me.P_Transaction_Details.Visible = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(176, 277)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(194, 136)
        Me.PB_Gallery1.TabIndex = 18828
        Me.PB_Gallery1.TabStop = False
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackgroundImage = My.Resources.Resources.camera_6726
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(404, 301)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(49, 60)
        Me.BP_Capture_Image.TabIndex = 18827
        Me.BP_Capture_Image.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(22, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 18)
        Me.Label16.TabIndex = 18722
        Me.Label16.Text = "Description"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(176, 189)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Multiline = True
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(238, 79)
        Me.T_Description.TabIndex = 18721
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(457, 204)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(143, 49)
        Me.B_Print.TabIndex = 18720
        Me.B_Print.Text = "Print"
        Me.B_Print.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(457, 117)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(143, 49)
        Me.B_Delete.TabIndex = 18719
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'CB_Loss_Type
        '
        Me.CB_Loss_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Loss_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Loss_Type.FormattingEnabled = True
        Me.CB_Loss_Type.Location = New System.Drawing.Point(176, 94)
        Me.CB_Loss_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Loss_Type.Name = "CB_Loss_Type"
        Me.CB_Loss_Type.Size = New System.Drawing.Size(238, 28)
        Me.CB_Loss_Type.TabIndex = 18717
        Me.CB_Loss_Type.Tag = ""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(22, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 18)
        Me.Label15.TabIndex = 18718
        Me.Label15.Text = "Loss Type"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(22, 133)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 18)
        Me.Label14.TabIndex = 18716
        Me.Label14.Text = "Loss Value"
        '
        'T_Loss_Value
        '
        Me.T_Loss_Value.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Value.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Value.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Loss_Value.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Value.Location = New System.Drawing.Point(176, 130)
        Me.T_Loss_Value.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Loss_Value.Name = "T_Loss_Value"
        Me.T_Loss_Value.Size = New System.Drawing.Size(238, 26)
        Me.T_Loss_Value.TabIndex = 18715
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(22, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 18)
        Me.Label13.TabIndex = 18714
        Me.Label13.Text = "New OUT Value"
        '
        'T_New_Out
        '
        Me.T_New_Out.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Out.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Out.ForeColor = System.Drawing.Color.Black
        Me.T_New_Out.Location = New System.Drawing.Point(176, 53)
        Me.T_New_Out.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_New_Out.Name = "T_New_Out"
        Me.T_New_Out.Size = New System.Drawing.Size(238, 26)
        Me.T_New_Out.TabIndex = 18713
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(457, 40)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(143, 49)
        Me.B_Update.TabIndex = 18706
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(22, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 18)
        Me.Label12.TabIndex = 18709
        Me.Label12.Text = "New IN Value"
        '
        'T_New_IN
        '
        Me.T_New_IN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_IN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_IN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_IN.ForeColor = System.Drawing.Color.Black
        Me.T_New_IN.Location = New System.Drawing.Point(176, 19)
        Me.T_New_IN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_New_IN.Name = "T_New_IN"
        Me.T_New_IN.Size = New System.Drawing.Size(238, 26)
        Me.T_New_IN.TabIndex = 18708
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(1567, 502)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(244, 18)
        Me.Label11.TabIndex = 18715
        Me.Label11.Text = "Details Per Description For All"
        '
        'DG_Details_Description
        '
        Me.DG_Details_Description.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Details_Description.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details_Description.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details_Description.DefaultCellStyle = DataGridViewCellStyle14
        Me.DG_Details_Description.Location = New System.Drawing.Point(1553, 527)
        Me.DG_Details_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Details_Description.Name = "DG_Details_Description"
        Me.DG_Details_Description.RowHeadersVisible = False
        Me.DG_Details_Description.RowHeadersWidth = 57
        Me.DG_Details_Description.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details_Description.Size = New System.Drawing.Size(427, 404)
        Me.DG_Details_Description.TabIndex = 18714
        '
        'RB_TF_18
        '
        Me.RB_TF_18.AutoSize = True
        Me.RB_TF_18.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_TF_18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_TF_18.Location = New System.Drawing.Point(364, 640)
        Me.RB_TF_18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_TF_18.Name = "RB_TF_18"
        Me.RB_TF_18.Size = New System.Drawing.Size(233, 22)
        Me.RB_TF_18.TabIndex = 18721
        Me.RB_TF_18.Text = "Transfer From 18K Balance"
        Me.RB_TF_18.UseVisualStyleBackColor = True
        '
        'RB_TF_995
        '
        Me.RB_TF_995.AutoSize = True
        Me.RB_TF_995.Checked = True
        Me.RB_TF_995.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_TF_995.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RB_TF_995.Location = New System.Drawing.Point(364, 607)
        Me.RB_TF_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_TF_995.Name = "RB_TF_995"
        Me.RB_TF_995.Size = New System.Drawing.Size(236, 22)
        Me.RB_TF_995.TabIndex = 18720
        Me.RB_TF_995.TabStop = True
        Me.RB_TF_995.Text = "Transfer From 995 Balance"
        Me.RB_TF_995.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Enabled = False
        Me.Label45.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(192, 612)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(105, 18)
        Me.Label45.TabIndex = 18719
        Me.Label45.Text = "18K Balance "
        '
        'T_TF_Safe_Gold_Balance_18K
        '
        Me.T_TF_Safe_Gold_Balance_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Safe_Gold_Balance_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Safe_Gold_Balance_18K.Enabled = False
        Me.T_TF_Safe_Gold_Balance_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Safe_Gold_Balance_18K.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Safe_Gold_Balance_18K.Location = New System.Drawing.Point(185, 637)
        Me.T_TF_Safe_Gold_Balance_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Safe_Gold_Balance_18K.Name = "T_TF_Safe_Gold_Balance_18K"
        Me.T_TF_Safe_Gold_Balance_18K.Size = New System.Drawing.Size(132, 26)
        Me.T_TF_Safe_Gold_Balance_18K.TabIndex = 18718
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Enabled = False
        Me.Label21.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(7, 614)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 18)
        Me.Label21.TabIndex = 18717
        Me.Label21.Text = "995 Balance "
        '
        'T_TF_Safe_Gold_Balance_995
        '
        Me.T_TF_Safe_Gold_Balance_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Safe_Gold_Balance_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Safe_Gold_Balance_995.Enabled = False
        Me.T_TF_Safe_Gold_Balance_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Safe_Gold_Balance_995.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Safe_Gold_Balance_995.Location = New System.Drawing.Point(3, 637)
        Me.T_TF_Safe_Gold_Balance_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Safe_Gold_Balance_995.Name = "T_TF_Safe_Gold_Balance_995"
        Me.T_TF_Safe_Gold_Balance_995.Size = New System.Drawing.Size(147, 26)
        Me.T_TF_Safe_Gold_Balance_995.TabIndex = 18716
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(7, 711)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(177, 18)
        Me.Label22.TabIndex = 18723
        Me.Label22.Text = "Supplier / Employee 1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(355, 711)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(180, 18)
        Me.Label23.TabIndex = 18727
        Me.Label23.Text = "Supplier / Employee 2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(1, 784)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(252, 18)
        Me.Label44.TabIndex = 18733
        Me.Label44.Text = "Equivalent Transfer Amount 18K"
        '
        'T_TF_Transfer_Amount_18K
        '
        Me.T_TF_Transfer_Amount_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Transfer_Amount_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Transfer_Amount_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Transfer_Amount_18K.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Transfer_Amount_18K.Location = New System.Drawing.Point(5, 807)
        Me.T_TF_Transfer_Amount_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Transfer_Amount_18K.Name = "T_TF_Transfer_Amount_18K"
        Me.T_TF_Transfer_Amount_18K.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Transfer_Amount_18K.TabIndex = 18732
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(348, 784)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(169, 18)
        Me.Label40.TabIndex = 18731
        Me.Label40.Text = "Transfer Amount 995"
        '
        'T_TF_Transfer_Amount
        '
        Me.T_TF_Transfer_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TF_Transfer_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TF_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TF_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_TF_Transfer_Amount.Location = New System.Drawing.Point(352, 807)
        Me.T_TF_Transfer_Amount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TF_Transfer_Amount.Name = "T_TF_Transfer_Amount"
        Me.T_TF_Transfer_Amount.Size = New System.Drawing.Size(297, 26)
        Me.T_TF_Transfer_Amount.TabIndex = 18730
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Gray
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(403, 854)
        Me.Button22.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(173, 92)
        Me.Button22.TabIndex = 18738
        Me.Button22.Text = "Give Gold - From Supplier 1 To Supplier 2"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Gray
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.Location = New System.Drawing.Point(205, 857)
        Me.Button21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(173, 92)
        Me.Button21.TabIndex = 18737
        Me.Button21.Text = "Transfer From Supplier 1 Back to Safe"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'B_TF_Safe_Supp1
        '
        Me.B_TF_Safe_Supp1.BackColor = System.Drawing.Color.Gray
        Me.B_TF_Safe_Supp1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_TF_Safe_Supp1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_TF_Safe_Supp1.FlatAppearance.BorderSize = 0
        Me.B_TF_Safe_Supp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_TF_Safe_Supp1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_TF_Safe_Supp1.ForeColor = System.Drawing.Color.White
        Me.B_TF_Safe_Supp1.Location = New System.Drawing.Point(5, 851)
        Me.B_TF_Safe_Supp1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_TF_Safe_Supp1.Name = "B_TF_Safe_Supp1"
        Me.B_TF_Safe_Supp1.Size = New System.Drawing.Size(173, 92)
        Me.B_TF_Safe_Supp1.TabIndex = 18736
        Me.B_TF_Safe_Supp1.Text = "Transfer From Safe to Supplier 1"
        Me.B_TF_Safe_Supp1.UseVisualStyleBackColor = False
        '
        'DG_Temp
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle16
        Me.DG_Temp.Location = New System.Drawing.Point(502, 12)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DG_Temp.RowHeadersWidth = 57
        Me.DG_Temp.Size = New System.Drawing.Size(49, 30)
        Me.DG_Temp.TabIndex = 18739
        Me.DG_Temp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.T_Cashier_Cheque_Balance)
        Me.Panel1.Controls.Add(Me.L_Main_Cashier)
        Me.Panel1.Controls.Add(Me.T_Cashier_Balance_USD)
        Me.Panel1.Controls.Add(Me.L_Secondary_Safe)
        Me.Panel1.Controls.Add(Me.T_Safe_Secondary_Balance)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_995)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_22K)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.T_Safe_Cheque_Balance)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_24K)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_14K)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_21K)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.T_Safe_Gold_Balance_18K)
        Me.Panel1.Controls.Add(Me.L_Main_Safe)
        Me.Panel1.Controls.Add(Me.T_Safe_Usd_Balance)
        Me.Panel1.Location = New System.Drawing.Point(1341, 954)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(376, 79)
        Me.Panel1.TabIndex = 18740
        Me.Panel1.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Enabled = False
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1233, 102)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 20)
        Me.Label27.TabIndex = 1875
        Me.Label27.Text = "Cheque Balance"
        '
        'T_Cashier_Cheque_Balance
        '
        Me.T_Cashier_Cheque_Balance.Enabled = False
        Me.T_Cashier_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Cheque_Balance.Location = New System.Drawing.Point(1237, 126)
        Me.T_Cashier_Cheque_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cashier_Cheque_Balance.Name = "T_Cashier_Cheque_Balance"
        Me.T_Cashier_Cheque_Balance.Size = New System.Drawing.Size(203, 26)
        Me.T_Cashier_Cheque_Balance.TabIndex = 1874
        '
        'L_Main_Cashier
        '
        Me.L_Main_Cashier.AutoSize = True
        Me.L_Main_Cashier.Enabled = False
        Me.L_Main_Cashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Cashier.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Cashier.Location = New System.Drawing.Point(1233, 14)
        Me.L_Main_Cashier.Name = "L_Main_Cashier"
        Me.L_Main_Cashier.Size = New System.Drawing.Size(111, 20)
        Me.L_Main_Cashier.TabIndex = 1873
        Me.L_Main_Cashier.Text = "USD Balance"
        '
        'T_Cashier_Balance_USD
        '
        Me.T_Cashier_Balance_USD.Enabled = False
        Me.T_Cashier_Balance_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Balance_USD.Location = New System.Drawing.Point(1237, 40)
        Me.T_Cashier_Balance_USD.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Cashier_Balance_USD.Name = "T_Cashier_Balance_USD"
        Me.T_Cashier_Balance_USD.Size = New System.Drawing.Size(203, 26)
        Me.T_Cashier_Balance_USD.TabIndex = 1872
        '
        'L_Secondary_Safe
        '
        Me.L_Secondary_Safe.AutoSize = True
        Me.L_Secondary_Safe.Enabled = False
        Me.L_Secondary_Safe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Secondary_Safe.ForeColor = System.Drawing.Color.Black
        Me.L_Secondary_Safe.Location = New System.Drawing.Point(241, 16)
        Me.L_Secondary_Safe.Name = "L_Secondary_Safe"
        Me.L_Secondary_Safe.Size = New System.Drawing.Size(111, 20)
        Me.L_Secondary_Safe.TabIndex = 1871
        Me.L_Secondary_Safe.Text = "USD Balance"
        '
        'T_Safe_Secondary_Balance
        '
        Me.T_Safe_Secondary_Balance.Enabled = False
        Me.T_Safe_Secondary_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Secondary_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Secondary_Balance.Location = New System.Drawing.Point(246, 40)
        Me.T_Safe_Secondary_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Secondary_Balance.Name = "T_Safe_Secondary_Balance"
        Me.T_Safe_Secondary_Balance.Size = New System.Drawing.Size(181, 26)
        Me.T_Safe_Secondary_Balance.TabIndex = 1870
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Enabled = False
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(1010, 87)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(147, 20)
        Me.Label26.TabIndex = 1869
        Me.Label26.Text = "Gold 995 Balance "
        '
        'T_Safe_Gold_Balance_995
        '
        Me.T_Safe_Gold_Balance_995.Enabled = False
        Me.T_Safe_Gold_Balance_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_995.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_995.Location = New System.Drawing.Point(1008, 110)
        Me.T_Safe_Gold_Balance_995.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_995.Name = "T_Safe_Gold_Balance_995"
        Me.T_Safe_Gold_Balance_995.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_995.TabIndex = 1868
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Enabled = False
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(1003, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(170, 20)
        Me.Label25.TabIndex = 1867
        Me.Label25.Text = "Gold Balance 22K (g)"
        '
        'T_Safe_Gold_Balance_22K
        '
        Me.T_Safe_Gold_Balance_22K.Enabled = False
        Me.T_Safe_Gold_Balance_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_22K.Location = New System.Drawing.Point(1008, 40)
        Me.T_Safe_Gold_Balance_22K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_22K.Name = "T_Safe_Gold_Balance_22K"
        Me.T_Safe_Gold_Balance_22K.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_22K.TabIndex = 1866
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Enabled = False
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(17, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 20)
        Me.Label17.TabIndex = 1864
        Me.Label17.Text = "Cheque Balance"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Enabled = False
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(736, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(170, 20)
        Me.Label18.TabIndex = 1865
        Me.Label18.Text = "Gold Balance 24K (g)"
        '
        'T_Safe_Cheque_Balance
        '
        Me.T_Safe_Cheque_Balance.Enabled = False
        Me.T_Safe_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Cheque_Balance.Location = New System.Drawing.Point(22, 110)
        Me.T_Safe_Cheque_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Cheque_Balance.Name = "T_Safe_Cheque_Balance"
        Me.T_Safe_Cheque_Balance.Size = New System.Drawing.Size(181, 26)
        Me.T_Safe_Cheque_Balance.TabIndex = 1863
        '
        'T_Safe_Gold_Balance_24K
        '
        Me.T_Safe_Gold_Balance_24K.Enabled = False
        Me.T_Safe_Gold_Balance_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_24K.Location = New System.Drawing.Point(739, 110)
        Me.T_Safe_Gold_Balance_24K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_24K.Name = "T_Safe_Gold_Balance_24K"
        Me.T_Safe_Gold_Balance_24K.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_24K.TabIndex = 1862
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Enabled = False
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(736, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(170, 20)
        Me.Label19.TabIndex = 1861
        Me.Label19.Text = "Gold Balance 14K (g)"
        '
        'T_Safe_Gold_Balance_14K
        '
        Me.T_Safe_Gold_Balance_14K.Enabled = False
        Me.T_Safe_Gold_Balance_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_14K.Location = New System.Drawing.Point(739, 40)
        Me.T_Safe_Gold_Balance_14K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_14K.Name = "T_Safe_Gold_Balance_14K"
        Me.T_Safe_Gold_Balance_14K.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_14K.TabIndex = 1860
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Enabled = False
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(473, 87)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(170, 20)
        Me.Label20.TabIndex = 1859
        Me.Label20.Text = "Gold Balance 21K (g)"
        '
        'T_Safe_Gold_Balance_21K
        '
        Me.T_Safe_Gold_Balance_21K.Enabled = False
        Me.T_Safe_Gold_Balance_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_21K.Location = New System.Drawing.Point(478, 110)
        Me.T_Safe_Gold_Balance_21K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_21K.Name = "T_Safe_Gold_Balance_21K"
        Me.T_Safe_Gold_Balance_21K.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_21K.TabIndex = 1858
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Enabled = False
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(473, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(170, 20)
        Me.Label24.TabIndex = 1857
        Me.Label24.Text = "Gold Balance 18K (g)"
        '
        'T_Safe_Gold_Balance_18K
        '
        Me.T_Safe_Gold_Balance_18K.Enabled = False
        Me.T_Safe_Gold_Balance_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_18K.Location = New System.Drawing.Point(478, 40)
        Me.T_Safe_Gold_Balance_18K.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Gold_Balance_18K.Name = "T_Safe_Gold_Balance_18K"
        Me.T_Safe_Gold_Balance_18K.Size = New System.Drawing.Size(203, 26)
        Me.T_Safe_Gold_Balance_18K.TabIndex = 1856
        '
        'L_Main_Safe
        '
        Me.L_Main_Safe.AutoSize = True
        Me.L_Main_Safe.Enabled = False
        Me.L_Main_Safe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Main_Safe.ForeColor = System.Drawing.Color.Black
        Me.L_Main_Safe.Location = New System.Drawing.Point(17, 16)
        Me.L_Main_Safe.Name = "L_Main_Safe"
        Me.L_Main_Safe.Size = New System.Drawing.Size(111, 20)
        Me.L_Main_Safe.TabIndex = 1855
        Me.L_Main_Safe.Text = "USD Balance"
        '
        'T_Safe_Usd_Balance
        '
        Me.T_Safe_Usd_Balance.Enabled = False
        Me.T_Safe_Usd_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Usd_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Usd_Balance.Location = New System.Drawing.Point(66, 40)
        Me.T_Safe_Usd_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Safe_Usd_Balance.Name = "T_Safe_Usd_Balance"
        Me.T_Safe_Usd_Balance.Size = New System.Drawing.Size(137, 26)
        Me.T_Safe_Usd_Balance.TabIndex = 1854
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Location = New System.Drawing.Point(5, 670)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(645, 38)
        Me.Panel2.TabIndex = 18741
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(373, 7)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 27)
        Me.Button2.TabIndex = 18744
        Me.Button2.Text = "Assign Here"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'T_Supplier1
        '
        Me.T_Supplier1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier1.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier1.Location = New System.Drawing.Point(5, 735)
        Me.T_Supplier1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier1.Name = "T_Supplier1"
        Me.T_Supplier1.Size = New System.Drawing.Size(297, 26)
        Me.T_Supplier1.TabIndex = 18742
        '
        'T_Supplier2
        '
        Me.T_Supplier2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier2.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier2.Location = New System.Drawing.Point(352, 735)
        Me.T_Supplier2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Supplier2.Name = "T_Supplier2"
        Me.T_Supplier2.Size = New System.Drawing.Size(297, 26)
        Me.T_Supplier2.TabIndex = 18743
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(18, 677)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 27)
        Me.Button1.TabIndex = 18720
        Me.Button1.Text = "Assign Here"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1731, 7)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(249, 51)
        Me.Button3.TabIndex = 18744
        Me.Button3.Text = "Retrieve Loss Details"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Production_Dashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 1055)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Supplier2)
        Me.Controls.Add(Me.T_Supplier1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.B_TF_Safe_Supp1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.T_TF_Transfer_Amount_18K)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.T_TF_Transfer_Amount)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RB_TF_18)
        Me.Controls.Add(Me.RB_TF_995)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.T_TF_Safe_Gold_Balance_18K)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.T_TF_Safe_Gold_Balance_995)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DG_Details_Description)
        Me.Controls.Add(Me.P_Transaction_Details)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DG_Loss_Details)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Total_Diff)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Total_Out)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Total_In)
        Me.Controls.Add(Me.P_Employee_Actions)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.DG_Employee_Details)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.T_Employee_Filter)
        Me.Controls.Add(Me.DG_Employees)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Production_Dashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Production Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Employees, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Employee_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Employee_Actions.ResumeLayout(False)
        Me.P_Employee_Actions.PerformLayout()
        CType(Me.DG_Loss_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Transaction_Details.ResumeLayout(False)
        Me.P_Transaction_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details_Description, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
