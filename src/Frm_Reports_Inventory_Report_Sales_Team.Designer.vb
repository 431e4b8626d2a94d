Partial Class Frm_Reports_Inventory_Report_Sales_Team
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Inventory_Report_Sales_Team))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Column1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(702, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 18704
        Me.Label8.Text = "SUPPLIER"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(419, 97)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(278, 26)
        Me.T_Description.TabIndex = 18700
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(416, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 20)
        Me.Label6.TabIndex = 18701
        Me.Label6.Text = "DESCRIPTION"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(706, 99)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(291, 26)
        Me.T_S_REF_NUMBER.TabIndex = 18691
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(702, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 20)
        Me.Label23.TabIndex = 18692
        Me.Label23.Text = "BARCODE"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(1010, 73)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(124, 20)
        Me.L_Warehouse.TabIndex = 18706
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(1014, 97)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(317, 28)
        Me.CB_Warehouse.TabIndex = 18707
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1015, 17)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(317, 53)
        Me.GroupBox2.TabIndex = 18709
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTIY"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(175, 19)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(52, 24)
        Me.RB_QTY_Less_1.TabIndex = 301
        Me.RB_QTY_Less_1.Text = "<="
        Me.RB_QTY_Less_1.UseVisualStyleBackColor = True
        '
        'T_NUM
        '
        Me.T_NUM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NUM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NUM.ForeColor = System.Drawing.Color.Black
        Me.T_NUM.Location = New System.Drawing.Point(240, 19)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(51, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(96, 20)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(65, 24)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(31, 21)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(58, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(706, 34)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(291, 28)
        Me.CB_Supplier.TabIndex = 18703
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(416, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 20)
        Me.Label29.TabIndex = 18693
        Me.Label29.Text = "CATEGORY"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Image"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1759, 191)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(51, 32)
        Me.DG_TEMP.TabIndex = 18695
        Me.DG_TEMP.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(10, 134)
        Me.DG.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1699, 651)
        Me.DG.TabIndex = 18694
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(419, 34)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(278, 28)
        Me.CB_S_Category.TabIndex = 18690
        '
        'B_Load
        '
        Me.B_Load.BackColor = System.Drawing.Color.Gray
        Me.B_Load.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load.FlatAppearance.BorderSize = 0
        Me.B_Load.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.ForeColor = System.Drawing.Color.White
        Me.B_Load.Location = New System.Drawing.Point(1383, 34)
        Me.B_Load.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(242, 72)
        Me.B_Load.TabIndex = 18705
        Me.B_Load.Text = "LOAD REPORT"
        Me.B_Load.UseVisualStyleBackColor = False
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1383, 808)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(242, 72)
        Me.B_Close.TabIndex = 18697
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(14, 18)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(381, 107)
        Me.GroupBox1.TabIndex = 18777
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(166, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(7, 38)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(151, 50)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(239, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(132, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(166, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 20)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(239, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(132, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1644, 34)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(215, 72)
        Me.Button1.TabIndex = 18778
        Me.Button1.Text = "Load Gems Inventory"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Reports_Inventory_Report_Sales_Team
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1826, 902)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Frm_Reports_Inventory_Report_Sales_Team"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Report Sales Team"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label8 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents B_Load As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_QTY_Less_1 As RadioButton
    Friend WithEvents T_NUM As TextBox
    Friend WithEvents RB_Qty_All As RadioButton
End Class
