Partial Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Inventory_Catalog))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.B_Load_Catalog = New System.Windows.Forms.Button()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CB_Show_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_SELECT_ALL_ROWS = New System.Windows.Forms.CheckBox()
        Me.B_Print2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.B_Print_WS = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T_PRICE_MAX = New System.Windows.Forms.TextBox()
        Me.CB_Labor_Selling = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_PRICE_MIN = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_Inventory_Type_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_All = New System.Windows.Forms.RadioButton()
        Me.RB_Inventory_Type_Diamond = New System.Windows.Forms.RadioButton()
        Me.L_EXCHANGE_RATE = New System.Windows.Forms.Label()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.T_EXCHANGE_RATE = New System.Windows.Forms.TextBox()
        Me.GP_CURRENCY = New System.Windows.Forms.GroupBox()
        Me.RB_Curr_Sec = New System.Windows.Forms.RadioButton()
        Me.RB_Curr_All = New System.Windows.Forms.RadioButton()
        Me.RB_Curr_Prim = New System.Windows.Forms.RadioButton()
        Me.P_Print = New System.Windows.Forms.Panel()
        Me.CB_Print_Empty_Image = New System.Windows.Forms.CheckBox()
        Me.CB_Show_Cost_Instead_Selling = New System.Windows.Forms.CheckBox()
        Me.CB_Add_Remarks = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.B_Import_From_List = New System.Windows.Forms.Button()
        Me.CB_List = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Catalog_External = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DG_Catalog_Barcodes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.External = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Barcode = New System.Windows.Forms.Button()
        Me.T_Catalog_Barcode = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.CB_Load_Filetered_Barcodes = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.T_WEIGHT_MAX = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_WEIGHT_MIN = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_PRICE_RANGE = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.B_Match = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.DG_Match_Result = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Similarity = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.CB_Other3 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GP_CURRENCY.SuspendLayout()
        Me.P_Print.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Match_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(881, 5)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(232, 44)
        Me.GroupBox2.TabIndex = 18701
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTITY"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(137, 17)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(42, 21)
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
        Me.T_NUM.Location = New System.Drawing.Point(186, 15)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(39, 22)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(78, 17)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(51, 21)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(23, 17)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(46, 21)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(697, 56)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18699
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(699, 76)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(165, 24)
        Me.CB_Warehouse.TabIndex = 18700
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(317, 77)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(191, 22)
        Me.T_Description.TabIndex = 18696
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(314, 58)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 18697
        Me.Label6.Text = "DESCRIPTION"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(4, 170)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1118, 454)
        Me.DG.TabIndex = 18694
        '
        'Column2
        '
        Me.Column2.HeaderText = "SELECT"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 125
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(314, 5)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(85, 17)
        Me.Label29.TabIndex = 18693
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(317, 27)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(192, 24)
        Me.CB_S_Category.TabIndex = 18690
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(525, 77)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(156, 22)
        Me.T_S_REF_NUMBER.TabIndex = 18691
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(522, 58)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(75, 17)
        Me.Label23.TabIndex = 18692
        Me.Label23.Text = "BARCODE"
        '
        'B_Load_Catalog
        '
        Me.B_Load_Catalog.BackColor = System.Drawing.Color.Gray
        Me.B_Load_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Catalog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Catalog.FlatAppearance.BorderSize = 0
        Me.B_Load_Catalog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Catalog.ForeColor = System.Drawing.Color.White
        Me.B_Load_Catalog.Location = New System.Drawing.Point(1191, 116)
        Me.B_Load_Catalog.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Load_Catalog.Name = "B_Load_Catalog"
        Me.B_Load_Catalog.Size = New System.Drawing.Size(167, 44)
        Me.B_Load_Catalog.TabIndex = 18698
        Me.B_Load_Catalog.Text = "LOAD CATALOG"
        Me.B_Load_Catalog.UseVisualStyleBackColor = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1334, 409)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 57
        Me.DG_TEMP.Size = New System.Drawing.Size(99, 183)
        Me.DG_TEMP.TabIndex = 18702
        Me.DG_TEMP.Visible = False
        '
        'B_Print
        '
        Me.B_Print.BackColor = System.Drawing.Color.Gray
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(232, 72)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(197, 52)
        Me.B_Print.TabIndex = 18704
        Me.B_Print.Text = "PRINT CATALOG TEMPLATE 2"
        Me.B_Print.UseVisualStyleBackColor = False
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(525, 27)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(157, 24)
        Me.CB_Collection.TabIndex = 18770
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(524, 8)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(95, 17)
        Me.Label45.TabIndex = 18769
        Me.Label45.Text = "COLLECTION"
        '
        'CB_Show_Selling_Price
        '
        Me.CB_Show_Selling_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Selling_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_Selling_Price.Checked = True
        Me.CB_Show_Selling_Price.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Show_Selling_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Selling_Price.Location = New System.Drawing.Point(452, 72)
        Me.CB_Show_Selling_Price.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.CB_Show_Selling_Price.Name = "CB_Show_Selling_Price"
        Me.CB_Show_Selling_Price.Size = New System.Drawing.Size(197, 52)
        Me.CB_Show_Selling_Price.TabIndex = 18771
        Me.CB_Show_Selling_Price.Text = "SHOW SELLING PRICE"
        Me.CB_Show_Selling_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_Selling_Price.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(4, 11)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(296, 87)
        Me.GroupBox1.TabIndex = 18772
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(124, 27)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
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
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(6, 34)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(113, 41)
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
        Me.DTP_From.Location = New System.Drawing.Point(182, 24)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(108, 22)
        Me.DTP_From.TabIndex = 250
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(124, 58)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 17)
        Me.Label5.TabIndex = 253
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(182, 54)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(108, 22)
        Me.DTP_TO.TabIndex = 252
        '
        'CB_SELECT_ALL_ROWS
        '
        Me.CB_SELECT_ALL_ROWS.BackColor = System.Drawing.Color.Gray
        Me.CB_SELECT_ALL_ROWS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_SELECT_ALL_ROWS.Checked = True
        Me.CB_SELECT_ALL_ROWS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_SELECT_ALL_ROWS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_SELECT_ALL_ROWS.ForeColor = System.Drawing.Color.White
        Me.CB_SELECT_ALL_ROWS.Location = New System.Drawing.Point(452, 10)
        Me.CB_SELECT_ALL_ROWS.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.CB_SELECT_ALL_ROWS.Name = "CB_SELECT_ALL_ROWS"
        Me.CB_SELECT_ALL_ROWS.Size = New System.Drawing.Size(197, 52)
        Me.CB_SELECT_ALL_ROWS.TabIndex = 18773
        Me.CB_SELECT_ALL_ROWS.Text = "SELECT ALL ROWS"
        Me.CB_SELECT_ALL_ROWS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_SELECT_ALL_ROWS.UseVisualStyleBackColor = True
        '
        'B_Print2
        '
        Me.B_Print2.BackColor = System.Drawing.Color.Gray
        Me.B_Print2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print2.FlatAppearance.BorderSize = 0
        Me.B_Print2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print2.ForeColor = System.Drawing.Color.White
        Me.B_Print2.Location = New System.Drawing.Point(696, 10)
        Me.B_Print2.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.B_Print2.Name = "B_Print2"
        Me.B_Print2.Size = New System.Drawing.Size(197, 52)
        Me.B_Print2.TabIndex = 18774
        Me.B_Print2.Text = "PRINT CATALOG"
        Me.B_Print2.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(705, 5)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 17)
        Me.Label8.TabIndex = 18776
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(700, 24)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(164, 24)
        Me.CB_Supplier.TabIndex = 18775
        '
        'B_Print_WS
        '
        Me.B_Print_WS.BackColor = System.Drawing.Color.Gray
        Me.B_Print_WS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_WS.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_WS.FlatAppearance.BorderSize = 0
        Me.B_Print_WS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_WS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print_WS.ForeColor = System.Drawing.Color.White
        Me.B_Print_WS.Location = New System.Drawing.Point(11, 10)
        Me.B_Print_WS.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.B_Print_WS.Name = "B_Print_WS"
        Me.B_Print_WS.Size = New System.Drawing.Size(197, 52)
        Me.B_Print_WS.TabIndex = 18777
        Me.B_Print_WS.Text = "PRINT CATALOG TEMPLATE (WHOLESALE)"
        Me.B_Print_WS.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(12, 72)
        Me.Button2.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(197, 52)
        Me.Button2.TabIndex = 18778
        Me.Button2.Text = "PRINT CATALOG TEMPLATE (CUSTOMS)"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(696, 72)
        Me.Button1.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(197, 52)
        Me.Button1.TabIndex = 18779
        Me.Button1.Text = "PRINT CATALOG (LITE)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MAX)
        Me.GroupBox3.Controls.Add(Me.CB_Labor_Selling)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.T_PRICE_MIN)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(881, 59)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox3.Size = New System.Drawing.Size(232, 44)
        Me.GroupBox3.TabIndex = 18702
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRICE RANGE"
        '
        'T_PRICE_MAX
        '
        Me.T_PRICE_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MAX.Location = New System.Drawing.Point(155, 20)
        Me.T_PRICE_MAX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_PRICE_MAX.Name = "T_PRICE_MAX"
        Me.T_PRICE_MAX.Size = New System.Drawing.Size(54, 22)
        Me.T_PRICE_MAX.TabIndex = 301
        '
        'CB_Labor_Selling
        '
        Me.CB_Labor_Selling.AutoSize = True
        Me.CB_Labor_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Labor_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Labor_Selling.Location = New System.Drawing.Point(114, 0)
        Me.CB_Labor_Selling.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Labor_Selling.Name = "CB_Labor_Selling"
        Me.CB_Labor_Selling.Size = New System.Drawing.Size(110, 21)
        Me.CB_Labor_Selling.TabIndex = 18781
        Me.CB_Labor_Selling.Text = "Labor Selling"
        Me.CB_Labor_Selling.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(90, 24)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 18780
        Me.Label1.Text = ">=     <="
        '
        'T_PRICE_MIN
        '
        Me.T_PRICE_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PRICE_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PRICE_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_PRICE_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_PRICE_MIN.Location = New System.Drawing.Point(28, 20)
        Me.T_PRICE_MIN.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_PRICE_MIN.Name = "T_PRICE_MIN"
        Me.T_PRICE_MIN.Size = New System.Drawing.Size(54, 22)
        Me.T_PRICE_MIN.TabIndex = 300
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(232, 10)
        Me.Button3.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(197, 52)
        Me.Button3.TabIndex = 18780
        Me.Button3.Text = "PRINT CATALOG (GOLD && SILVER)"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Gold)
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_All)
        Me.GroupBox4.Controls.Add(Me.RB_Inventory_Type_Diamond)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(1120, 11)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Size = New System.Drawing.Size(156, 92)
        Me.GroupBox4.TabIndex = 18781
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TYPE"
        '
        'RB_Inventory_Type_Gold
        '
        Me.RB_Inventory_Type_Gold.AutoSize = True
        Me.RB_Inventory_Type_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Gold.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Gold.Location = New System.Drawing.Point(10, 63)
        Me.RB_Inventory_Type_Gold.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Inventory_Type_Gold.Name = "RB_Inventory_Type_Gold"
        Me.RB_Inventory_Type_Gold.Size = New System.Drawing.Size(111, 21)
        Me.RB_Inventory_Type_Gold.TabIndex = 301
        Me.RB_Inventory_Type_Gold.Text = "GOLD ITEMS"
        Me.RB_Inventory_Type_Gold.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_All
        '
        Me.RB_Inventory_Type_All.AutoSize = True
        Me.RB_Inventory_Type_All.Checked = True
        Me.RB_Inventory_Type_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_All.Location = New System.Drawing.Point(10, 15)
        Me.RB_Inventory_Type_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Inventory_Type_All.Name = "RB_Inventory_Type_All"
        Me.RB_Inventory_Type_All.Size = New System.Drawing.Size(51, 21)
        Me.RB_Inventory_Type_All.TabIndex = 267
        Me.RB_Inventory_Type_All.TabStop = True
        Me.RB_Inventory_Type_All.Text = "ALL"
        Me.RB_Inventory_Type_All.UseVisualStyleBackColor = True
        '
        'RB_Inventory_Type_Diamond
        '
        Me.RB_Inventory_Type_Diamond.AutoSize = True
        Me.RB_Inventory_Type_Diamond.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Inventory_Type_Diamond.ForeColor = System.Drawing.Color.Black
        Me.RB_Inventory_Type_Diamond.Location = New System.Drawing.Point(10, 39)
        Me.RB_Inventory_Type_Diamond.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Inventory_Type_Diamond.Name = "RB_Inventory_Type_Diamond"
        Me.RB_Inventory_Type_Diamond.Size = New System.Drawing.Size(135, 21)
        Me.RB_Inventory_Type_Diamond.TabIndex = 265
        Me.RB_Inventory_Type_Diamond.Text = "DIAMOND ITEMS"
        Me.RB_Inventory_Type_Diamond.UseVisualStyleBackColor = True
        '
        'L_EXCHANGE_RATE
        '
        Me.L_EXCHANGE_RATE.AutoSize = True
        Me.L_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.L_EXCHANGE_RATE.Location = New System.Drawing.Point(1142, 73)
        Me.L_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(11, 0, 11, 0)
        Me.L_EXCHANGE_RATE.Name = "L_EXCHANGE_RATE"
        Me.L_EXCHANGE_RATE.Size = New System.Drawing.Size(107, 15)
        Me.L_EXCHANGE_RATE.TabIndex = 18783
        Me.L_EXCHANGE_RATE.Text = "EXCHANGE RATE"
        Me.L_EXCHANGE_RATE.Visible = False
        '
        'CB_Secondary_Currency
        '
        Me.CB_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CB_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Secondary_Currency.Location = New System.Drawing.Point(1144, 11)
        Me.CB_Secondary_Currency.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.CB_Secondary_Currency.Name = "CB_Secondary_Currency"
        Me.CB_Secondary_Currency.Size = New System.Drawing.Size(197, 52)
        Me.CB_Secondary_Currency.TabIndex = 18784
        Me.CB_Secondary_Currency.Text = "SECONDARY CURRENCY"
        Me.CB_Secondary_Currency.UseVisualStyleBackColor = False
        Me.CB_Secondary_Currency.Visible = False
        '
        'T_EXCHANGE_RATE
        '
        Me.T_EXCHANGE_RATE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_EXCHANGE_RATE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EXCHANGE_RATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EXCHANGE_RATE.ForeColor = System.Drawing.Color.Black
        Me.T_EXCHANGE_RATE.Location = New System.Drawing.Point(1144, 98)
        Me.T_EXCHANGE_RATE.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.T_EXCHANGE_RATE.Name = "T_EXCHANGE_RATE"
        Me.T_EXCHANGE_RATE.Size = New System.Drawing.Size(198, 22)
        Me.T_EXCHANGE_RATE.TabIndex = 18782
        Me.T_EXCHANGE_RATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_EXCHANGE_RATE.Visible = False
        '
        'GP_CURRENCY
        '
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_Sec)
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_All)
        Me.GP_CURRENCY.Controls.Add(Me.RB_Curr_Prim)
        Me.GP_CURRENCY.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GP_CURRENCY.ForeColor = System.Drawing.Color.Black
        Me.GP_CURRENCY.Location = New System.Drawing.Point(1280, 11)
        Me.GP_CURRENCY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GP_CURRENCY.Name = "GP_CURRENCY"
        Me.GP_CURRENCY.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GP_CURRENCY.Size = New System.Drawing.Size(133, 92)
        Me.GP_CURRENCY.TabIndex = 18782
        Me.GP_CURRENCY.TabStop = False
        Me.GP_CURRENCY.Text = "CURRENCY"
        '
        'RB_Curr_Sec
        '
        Me.RB_Curr_Sec.AutoSize = True
        Me.RB_Curr_Sec.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_Sec.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_Sec.Location = New System.Drawing.Point(10, 63)
        Me.RB_Curr_Sec.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Curr_Sec.Name = "RB_Curr_Sec"
        Me.RB_Curr_Sec.Size = New System.Drawing.Size(112, 21)
        Me.RB_Curr_Sec.TabIndex = 301
        Me.RB_Curr_Sec.Text = "SECONDARY"
        Me.RB_Curr_Sec.UseVisualStyleBackColor = True
        '
        'RB_Curr_All
        '
        Me.RB_Curr_All.AutoSize = True
        Me.RB_Curr_All.Checked = True
        Me.RB_Curr_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_All.Location = New System.Drawing.Point(10, 15)
        Me.RB_Curr_All.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Curr_All.Name = "RB_Curr_All"
        Me.RB_Curr_All.Size = New System.Drawing.Size(51, 21)
        Me.RB_Curr_All.TabIndex = 267
        Me.RB_Curr_All.TabStop = True
        Me.RB_Curr_All.Text = "ALL"
        Me.RB_Curr_All.UseVisualStyleBackColor = True
        '
        'RB_Curr_Prim
        '
        Me.RB_Curr_Prim.AutoSize = True
        Me.RB_Curr_Prim.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Curr_Prim.ForeColor = System.Drawing.Color.Black
        Me.RB_Curr_Prim.Location = New System.Drawing.Point(10, 39)
        Me.RB_Curr_Prim.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_Curr_Prim.Name = "RB_Curr_Prim"
        Me.RB_Curr_Prim.Size = New System.Drawing.Size(87, 21)
        Me.RB_Curr_Prim.TabIndex = 265
        Me.RB_Curr_Prim.Text = "PRIMARY"
        Me.RB_Curr_Prim.UseVisualStyleBackColor = True
        '
        'P_Print
        '
        Me.P_Print.Controls.Add(Me.CB_Print_Empty_Image)
        Me.P_Print.Controls.Add(Me.CB_Show_Cost_Instead_Selling)
        Me.P_Print.Controls.Add(Me.CB_Add_Remarks)
        Me.P_Print.Controls.Add(Me.Button4)
        Me.P_Print.Controls.Add(Me.L_EXCHANGE_RATE)
        Me.P_Print.Controls.Add(Me.B_Print2)
        Me.P_Print.Controls.Add(Me.Button1)
        Me.P_Print.Controls.Add(Me.CB_Secondary_Currency)
        Me.P_Print.Controls.Add(Me.T_EXCHANGE_RATE)
        Me.P_Print.Controls.Add(Me.Button2)
        Me.P_Print.Controls.Add(Me.B_Print)
        Me.P_Print.Controls.Add(Me.B_Print_WS)
        Me.P_Print.Controls.Add(Me.Button3)
        Me.P_Print.Controls.Add(Me.CB_SELECT_ALL_ROWS)
        Me.P_Print.Controls.Add(Me.CB_Show_Selling_Price)
        Me.P_Print.Location = New System.Drawing.Point(6, 630)
        Me.P_Print.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Print.Name = "P_Print"
        Me.P_Print.Size = New System.Drawing.Size(1407, 202)
        Me.P_Print.TabIndex = 18786
        '
        'CB_Print_Empty_Image
        '
        Me.CB_Print_Empty_Image.AutoSize = True
        Me.CB_Print_Empty_Image.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Empty_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CB_Print_Empty_Image.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Empty_Image.Location = New System.Drawing.Point(1007, 44)
        Me.CB_Print_Empty_Image.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Print_Empty_Image.Name = "CB_Print_Empty_Image"
        Me.CB_Print_Empty_Image.Size = New System.Drawing.Size(141, 21)
        Me.CB_Print_Empty_Image.TabIndex = 18787
        Me.CB_Print_Empty_Image.Text = "Print Empty Image"
        Me.CB_Print_Empty_Image.UseVisualStyleBackColor = True
        '
        'CB_Show_Cost_Instead_Selling
        '
        Me.CB_Show_Cost_Instead_Selling.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_Cost_Instead_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CB_Show_Cost_Instead_Selling.ForeColor = System.Drawing.Color.White
        Me.CB_Show_Cost_Instead_Selling.Location = New System.Drawing.Point(904, 17)
        Me.CB_Show_Cost_Instead_Selling.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Show_Cost_Instead_Selling.Name = "CB_Show_Cost_Instead_Selling"
        Me.CB_Show_Cost_Instead_Selling.Size = New System.Drawing.Size(227, 20)
        Me.CB_Show_Cost_Instead_Selling.TabIndex = 18786
        Me.CB_Show_Cost_Instead_Selling.Text = "Show Cost Instead of Selling"
        Me.CB_Show_Cost_Instead_Selling.UseVisualStyleBackColor = True
        '
        'CB_Add_Remarks
        '
        Me.CB_Add_Remarks.AutoSize = True
        Me.CB_Add_Remarks.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CB_Add_Remarks.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Remarks.Location = New System.Drawing.Point(904, 45)
        Me.CB_Add_Remarks.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Add_Remarks.Name = "CB_Add_Remarks"
        Me.CB_Add_Remarks.Size = New System.Drawing.Size(112, 21)
        Me.CB_Add_Remarks.TabIndex = 18782
        Me.CB_Add_Remarks.Text = "Add Remarks"
        Me.CB_Add_Remarks.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(904, 72)
        Me.Button4.Margin = New System.Windows.Forms.Padding(11, 10, 11, 10)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(230, 52)
        Me.Button4.TabIndex = 18785
        Me.Button4.Text = "PRINT IMAGE CATALOG"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.B_Import_From_List)
        Me.Panel3.Controls.Add(Me.CB_List)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.T_Catalog_External)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.DG_Catalog_Barcodes)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Barcode)
        Me.Panel3.Controls.Add(Me.T_Catalog_Barcode)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(1144, 192)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(251, 435)
        Me.Panel3.TabIndex = 18787
        '
        'B_Import_From_List
        '
        Me.B_Import_From_List.BackColor = System.Drawing.Color.Gray
        Me.B_Import_From_List.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Import_From_List.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Import_From_List.FlatAppearance.BorderSize = 0
        Me.B_Import_From_List.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Import_From_List.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Import_From_List.ForeColor = System.Drawing.Color.White
        Me.B_Import_From_List.Location = New System.Drawing.Point(66, 26)
        Me.B_Import_From_List.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Import_From_List.Name = "B_Import_From_List"
        Me.B_Import_From_List.Size = New System.Drawing.Size(134, 27)
        Me.B_Import_From_List.TabIndex = 18879
        Me.B_Import_From_List.Text = "Import From List"
        Me.B_Import_From_List.UseVisualStyleBackColor = False
        '
        'CB_List
        '
        Me.CB_List.BackColor = System.Drawing.Color.White
        Me.CB_List.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_List.ForeColor = System.Drawing.Color.Black
        Me.CB_List.FormattingEnabled = True
        Me.CB_List.Items.AddRange(New Object() {"", "GOLD", "DIAMONDS", "STONES"})
        Me.CB_List.Location = New System.Drawing.Point(66, 3)
        Me.CB_List.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_List.Name = "CB_List"
        Me.CB_List.Size = New System.Drawing.Size(138, 21)
        Me.CB_List.TabIndex = 18645
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 14)
        Me.Label10.TabIndex = 18646
        Me.Label10.Text = "List Name"
        '
        'T_Catalog_External
        '
        Me.T_Catalog_External.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Catalog_External.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Catalog_External.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Catalog_External.ForeColor = System.Drawing.Color.Black
        Me.T_Catalog_External.Location = New System.Drawing.Point(82, 90)
        Me.T_Catalog_External.Name = "T_Catalog_External"
        Me.T_Catalog_External.Size = New System.Drawing.Size(119, 22)
        Me.T_Catalog_External.TabIndex = 18643
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 18644
        Me.Label3.Text = "EXTERNAL"
        '
        'DG_Catalog_Barcodes
        '
        Me.DG_Catalog_Barcodes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG_Catalog_Barcodes.BackgroundColor = System.Drawing.Color.White
        Me.DG_Catalog_Barcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Catalog_Barcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.Barcode, Me.External})
        Me.DG_Catalog_Barcodes.Location = New System.Drawing.Point(3, 112)
        Me.DG_Catalog_Barcodes.Name = "DG_Catalog_Barcodes"
        Me.DG_Catalog_Barcodes.RowHeadersVisible = False
        Me.DG_Catalog_Barcodes.RowHeadersWidth = 51
        Me.DG_Catalog_Barcodes.RowTemplate.Height = 35
        Me.DG_Catalog_Barcodes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Catalog_Barcodes.Size = New System.Drawing.Size(245, 320)
        Me.DG_Catalog_Barcodes.TabIndex = 18642
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.MinimumWidth = 6
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.Text = ""
        Me.DataGridViewButtonColumn2.Width = 44
        '
        'Barcode
        '
        Me.Barcode.HeaderText = "Barcode"
        Me.Barcode.MinimumWidth = 6
        Me.Barcode.Name = "Barcode"
        Me.Barcode.Width = 72
        '
        'External
        '
        Me.External.HeaderText = "External"
        Me.External.MinimumWidth = 6
        Me.External.Name = "External"
        Me.External.Width = 70
        '
        'BP_Add_Multiple_Barcode
        '
        Me.BP_Add_Multiple_Barcode.BackgroundImage = My.Resources.Resources.Microsoft_Fluentui_Emoji_Mono_Plus_72
        Me.BP_Add_Multiple_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Add_Multiple_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Add_Multiple_Barcode.FlatAppearance.BorderSize = 0
        Me.BP_Add_Multiple_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Add_Multiple_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Add_Multiple_Barcode.ForeColor = System.Drawing.Color.Black
        Me.BP_Add_Multiple_Barcode.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Add_Multiple_Barcode.Location = New System.Drawing.Point(206, 63)
        Me.BP_Add_Multiple_Barcode.Name = "BP_Add_Multiple_Barcode"
        Me.BP_Add_Multiple_Barcode.Size = New System.Drawing.Size(42, 43)
        Me.BP_Add_Multiple_Barcode.TabIndex = 18639
        Me.BP_Add_Multiple_Barcode.UseVisualStyleBackColor = True
        '
        'T_Catalog_Barcode
        '
        Me.T_Catalog_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Catalog_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Catalog_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Catalog_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Catalog_Barcode.Location = New System.Drawing.Point(82, 63)
        Me.T_Catalog_Barcode.Name = "T_Catalog_Barcode"
        Me.T_Catalog_Barcode.Size = New System.Drawing.Size(119, 22)
        Me.T_Catalog_Barcode.TabIndex = 18640
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(3, 66)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(75, 17)
        Me.Label24.TabIndex = 18641
        Me.Label24.Text = "BARCODE"
        '
        'CB_Load_Filetered_Barcodes
        '
        Me.CB_Load_Filetered_Barcodes.AutoSize = True
        Me.CB_Load_Filetered_Barcodes.BackColor = System.Drawing.Color.Gray
        Me.CB_Load_Filetered_Barcodes.ForeColor = System.Drawing.Color.White
        Me.CB_Load_Filetered_Barcodes.Location = New System.Drawing.Point(1191, 166)
        Me.CB_Load_Filetered_Barcodes.Margin = New System.Windows.Forms.Padding(2)
        Me.CB_Load_Filetered_Barcodes.Name = "CB_Load_Filetered_Barcodes"
        Me.CB_Load_Filetered_Barcodes.Size = New System.Drawing.Size(167, 17)
        Me.CB_Load_Filetered_Barcodes.TabIndex = 18782
        Me.CB_Load_Filetered_Barcodes.Text = "Load Filtered Barcodes Below"
        Me.CB_Load_Filetered_Barcodes.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MAX)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.T_WEIGHT_MIN)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(881, 110)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox5.Size = New System.Drawing.Size(232, 44)
        Me.GroupBox5.TabIndex = 18782
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "FILTER BY WEIGHT RANGE"
        '
        'T_WEIGHT_MAX
        '
        Me.T_WEIGHT_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MAX.Location = New System.Drawing.Point(155, 17)
        Me.T_WEIGHT_MAX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_WEIGHT_MAX.Name = "T_WEIGHT_MAX"
        Me.T_WEIGHT_MAX.Size = New System.Drawing.Size(54, 22)
        Me.T_WEIGHT_MAX.TabIndex = 301
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(89, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 18780
        Me.Label2.Text = ">=     <="
        '
        'T_WEIGHT_MIN
        '
        Me.T_WEIGHT_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_WEIGHT_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_WEIGHT_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_WEIGHT_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_WEIGHT_MIN.Location = New System.Drawing.Point(28, 18)
        Me.T_WEIGHT_MIN.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_WEIGHT_MIN.Name = "T_WEIGHT_MIN"
        Me.T_WEIGHT_MIN.Size = New System.Drawing.Size(54, 22)
        Me.T_WEIGHT_MIN.TabIndex = 300
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(697, 110)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 17)
        Me.Label12.TabIndex = 18867
        Me.Label12.Text = "SORT BY"
        '
        'CB_Order_By
        '
        Me.CB_Order_By.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Order_By.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Order_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Order_By.ForeColor = System.Drawing.Color.Black
        Me.CB_Order_By.FormattingEnabled = True
        Me.CB_Order_By.Items.AddRange(New Object() {"Barcode asc", "Category asc", "TotalSelling asc", "External_Ref_Number asc", "Category,Barcode asc", "Category,External_Ref_Number asc", "Entry_Date asc", "", "Barcode Desc", "Category Desc", "TotalSelling Desc", "External_Ref_Number Desc", "Entry_Date Desc"})
        Me.CB_Order_By.Location = New System.Drawing.Point(699, 127)
        Me.CB_Order_By.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Size = New System.Drawing.Size(165, 24)
        Me.CB_Order_By.TabIndex = 18866
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(314, 103)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 17)
        Me.Label7.TabIndex = 18869
        Me.Label7.Text = "PRICE RANGE"
        '
        'CB_PRICE_RANGE
        '
        Me.CB_PRICE_RANGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_PRICE_RANGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_PRICE_RANGE.ForeColor = System.Drawing.Color.Black
        Me.CB_PRICE_RANGE.FormattingEnabled = True
        Me.CB_PRICE_RANGE.Location = New System.Drawing.Point(317, 125)
        Me.CB_PRICE_RANGE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_PRICE_RANGE.Name = "CB_PRICE_RANGE"
        Me.CB_PRICE_RANGE.Size = New System.Drawing.Size(192, 24)
        Me.CB_PRICE_RANGE.TabIndex = 18868
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(525, 106)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 17)
        Me.Label22.TabIndex = 18871
        Me.Label22.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.White
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(525, 125)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(157, 24)
        Me.CB_COLOR.TabIndex = 18870
        '
        'B_Match
        '
        Me.B_Match.BackColor = System.Drawing.Color.Gray
        Me.B_Match.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Match.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Match.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.B_Match.ForeColor = System.Drawing.Color.White
        Me.B_Match.Location = New System.Drawing.Point(1455, 107)
        Me.B_Match.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Match.Name = "B_Match"
        Me.B_Match.Size = New System.Drawing.Size(160, 48)
        Me.B_Match.TabIndex = 18874
        Me.B_Match.Text = "Match Item"
        Me.B_Match.UseVisualStyleBackColor = True
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Capture_Image.BackgroundImage = CType(resources.GetObject("BP_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image.Location = New System.Drawing.Point(1550, 25)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(42, 44)
        Me.BP_Capture_Image.TabIndex = 18873
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(1459, 21)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(44, 48)
        Me.BP_Upload_Image.TabIndex = 18872
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1450, 161)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(164, 172)
        Me.PB_Gallery1.TabIndex = 18875
        Me.PB_Gallery1.TabStop = False
        '
        'DG_Match_Result
        '
        Me.DG_Match_Result.BackgroundColor = System.Drawing.Color.White
        Me.DG_Match_Result.ColumnHeadersHeight = 29
        Me.DG_Match_Result.GridColor = System.Drawing.Color.White
        Me.DG_Match_Result.Location = New System.Drawing.Point(1418, 362)
        Me.DG_Match_Result.Margin = New System.Windows.Forms.Padding(2)
        Me.DG_Match_Result.Name = "DG_Match_Result"
        Me.DG_Match_Result.RowHeadersVisible = False
        Me.DG_Match_Result.RowHeadersWidth = 62
        Me.DG_Match_Result.RowTemplate.Height = 28
        Me.DG_Match_Result.Size = New System.Drawing.Size(243, 264)
        Me.DG_Match_Result.TabIndex = 18876
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(1456, 82)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 17)
        Me.Label9.TabIndex = 18878
        Me.Label9.Text = "Similarity %"
        '
        'CB_Similarity
        '
        Me.CB_Similarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Similarity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Similarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Similarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Similarity.FormattingEnabled = True
        Me.CB_Similarity.Items.AddRange(New Object() {"50", "60", "70", "80", "90", "100"})
        Me.CB_Similarity.Location = New System.Drawing.Point(1538, 78)
        Me.CB_Similarity.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Similarity.Name = "CB_Similarity"
        Me.CB_Similarity.Size = New System.Drawing.Size(58, 24)
        Me.CB_Similarity.TabIndex = 18877
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 106)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 17)
        Me.Label11.TabIndex = 18880
        Me.Label11.Text = "Origin"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.White
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(10, 125)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(119, 24)
        Me.CB_Origin.TabIndex = 18879
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(146, 105)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(79, 17)
        Me.Label13.TabIndex = 18882
        Me.Label13.Text = "Stock Type"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "", "Titanium", "", "Leather", "", "Silicone", "", "Rubber", "", "Plastic", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(149, 125)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(74, 24)
        Me.CB_Stock_Type.TabIndex = 18883
        Me.CB_Stock_Type.Tag = ""
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(1572, 743)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(155, 22)
        Me.T_Other4.TabIndex = 18905
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(1572, 723)
        Me.L_Other4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(52, 17)
        Me.L_Other4.TabIndex = 18906
        Me.L_Other4.Text = "Other4"
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(1417, 723)
        Me.L_Other3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(52, 17)
        Me.L_Other3.TabIndex = 18904
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(1578, 684)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(149, 24)
        Me.CB_Other2.TabIndex = 18901
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(1577, 665)
        Me.L_Other2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(52, 17)
        Me.L_Other2.TabIndex = 18902
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(1418, 684)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other1.TabIndex = 18899
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(1418, 665)
        Me.L_Other1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(52, 17)
        Me.L_Other1.TabIndex = 18900
        Me.L_Other1.Text = "Other1"
        '
        'CB_Other3
        '
        Me.CB_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other3.ForeColor = System.Drawing.Color.Black
        Me.CB_Other3.FormattingEnabled = True
        Me.CB_Other3.Location = New System.Drawing.Point(1417, 742)
        Me.CB_Other3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other3.Name = "CB_Other3"
        Me.CB_Other3.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other3.TabIndex = 18907
        '
        'Frm_Reports_Inventory_Catalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1581, 932)
        Me.Controls.Add(Me.CB_Other3)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.L_Other4)
        Me.Controls.Add(Me.L_Other3)
        Me.Controls.Add(Me.CB_Other2)
        Me.Controls.Add(Me.L_Other2)
        Me.Controls.Add(Me.CB_Other1)
        Me.Controls.Add(Me.L_Other1)
        Me.Controls.Add(Me.CB_Stock_Type)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CB_Origin)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_Similarity)
        Me.Controls.Add(Me.DG_Match_Result)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.B_Match)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_PRICE_RANGE)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.CB_Order_By)
        Me.Controls.Add(Me.CB_Load_Filetered_Barcodes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.P_Print)
        Me.Controls.Add(Me.GP_CURRENCY)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.B_Load_Catalog)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Reports_Inventory_Catalog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Catalog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GP_CURRENCY.ResumeLayout(False)
        Me.GP_CURRENCY.PerformLayout()
        Me.P_Print.ResumeLayout(False)
        Me.P_Print.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Match_Result, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
