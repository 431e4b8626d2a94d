Partial Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Gems))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_S_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.L_S_Warehouse = New System.Windows.Forms.Label()
        Me.CB_S_Warehouse = New System.Windows.Forms.ComboBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_Stone_Treatment = New System.Windows.Forms.ComboBox()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.B_Cancel_Crop = New System.Windows.Forms.Button()
        Me.L_Origin = New System.Windows.Forms.Label()
        Me.B_CROP = New System.Windows.Forms.Button()
        Me.B_Save_Crop = New System.Windows.Forms.Button()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CB_LASER = New System.Windows.Forms.CheckBox()
        Me.T_TABLE_PERCENTAGE = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_TD_PERCENTAGE = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CB_Print_Template2 = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_Price_On_Label = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_CARAT = New System.Windows.Forms.CheckBox()
        Me.CB_Parcel = New System.Windows.Forms.CheckBox()
        Me.CB_Unit = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Sell_By_Piece = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CB_Stone_Name = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_DEPTH = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_WIDTH = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_DIMENSIONS_LENGTH = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CB_Update_Total_SELLING = New System.Windows.Forms.CheckBox()
        Me.B_Selling_Discount = New System.Windows.Forms.Button()
        Me.B_History = New System.Windows.Forms.Button()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Update_Total_Cost = New System.Windows.Forms.CheckBox()
        Me.B_Cal_Discount = New System.Windows.Forms.Button()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Stone_Size = New System.Windows.Forms.TextBox()
        Me.B_Return_Supplier = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Get_Net_Cachette_Number = New System.Windows.Forms.Button()
        Me.T_Cachette_Number = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_Price_CT = New System.Windows.Forms.TextBox()
        Me.L_Purchase_Amount_Per_Carat = New System.Windows.Forms.Label()
        Me.L_Disc_Selling = New System.Windows.Forms.Label()
        Me.T_Purchase_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_Selling_Discount = New System.Windows.Forms.TextBox()
        Me.L_Selling_Amount_Per_Carat = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L_Disc_Cost = New System.Windows.Forms.Label()
        Me.T_Purchase_Discount = New System.Windows.Forms.TextBox()
        Me.T_Total_Selling_Price_CT = New System.Windows.Forms.TextBox()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Finish_Cut = New System.Windows.Forms.ComboBox()
        Me.CB_Finish_Symmetry = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Finish_Polish = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BP_Print_Barcode = New System.Windows.Forms.Button()
        Me.CB_Shades = New System.Windows.Forms.ComboBox()
        Me.PB_Shape = New System.Windows.Forms.PictureBox()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB_FL = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Stones_Count = New System.Windows.Forms.TextBox()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_No_Stones = New System.Windows.Forms.CheckBox()
        Me.CB_Cut = New System.Windows.Forms.ComboBox()
        Me.P_Diamond_Main_Certificate = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.CB_Certificate_Type = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_Color = New System.Windows.Forms.ComboBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.CB_Certificate = New System.Windows.Forms.CheckBox()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Scroll = New System.Windows.Forms.Panel()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_S_Clarity = New System.Windows.Forms.ComboBox()
        Me.CB_S_Collection = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P_Add_Deduct = New System.Windows.Forms.Panel()
        Me.T_Modified_Carat_Weight = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Deduct_Qty = New System.Windows.Forms.Button()
        Me.B_Add_QTY = New System.Windows.Forms.Button()
        Me.T_Modified_Stones_Qty = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_REMARKS = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.T_S_Certificate_Number = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CB_S_Origin = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.CB_S_Stone_Treatment = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Diamond_Main_Certificate.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Scroll.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.P_Add_Deduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeight = 29
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle13
        Me.DG.Location = New System.Drawing.Point(5, 121)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 80
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1531, 306)
        Me.DG.TabIndex = 1975
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Item"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        '
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 54
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(663, 25)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(230, 26)
        Me.T_S_Description.TabIndex = 1973
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(659, 2)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(122, 20)
        Me.Label22.TabIndex = 1974
        Me.Label22.Text = "DESCRIPTION"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(405, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 20)
        Me.Label3.TabIndex = 1970
        Me.Label3.Text = "BARCODE#"
        '
        'T_S_Ref_Number
        '
        Me.T_S_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_S_Ref_Number.Location = New System.Drawing.Point(405, 27)
        Me.T_S_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Ref_Number.Name = "T_S_Ref_Number"
        Me.T_S_Ref_Number.Size = New System.Drawing.Size(230, 26)
        Me.T_S_Ref_Number.TabIndex = 1969
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(405, 57)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 20)
        Me.Label12.TabIndex = 1972
        Me.Label12.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(405, 79)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(231, 28)
        Me.CB_S_Category.TabIndex = 1971
        '
        'L_S_Warehouse
        '
        Me.L_S_Warehouse.AutoSize = True
        Me.L_S_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_S_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_S_Warehouse.Location = New System.Drawing.Point(661, 55)
        Me.L_S_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_S_Warehouse.Name = "L_S_Warehouse"
        Me.L_S_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_S_Warehouse.TabIndex = 18692
        Me.L_S_Warehouse.Text = "WAREHOUSE"
        '
        'CB_S_Warehouse
        '
        Me.CB_S_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_S_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Warehouse.FormattingEnabled = True
        Me.CB_S_Warehouse.Location = New System.Drawing.Point(663, 79)
        Me.CB_S_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Warehouse.Name = "CB_S_Warehouse"
        Me.CB_S_Warehouse.Size = New System.Drawing.Size(231, 28)
        Me.CB_S_Warehouse.TabIndex = 18693
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1677, 128)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(161, 74)
        Me.B_Search.TabIndex = 18717
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CB_Stone_Treatment)
        Me.Panel1.Controls.Add(Me.CB_Origin)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.B_Cancel_Crop)
        Me.Panel1.Controls.Add(Me.L_Origin)
        Me.Panel1.Controls.Add(Me.B_CROP)
        Me.Panel1.Controls.Add(Me.B_Save_Crop)
        Me.Panel1.Controls.Add(Me.CB_Group)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.CB_Brand)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.CB_LASER)
        Me.Panel1.Controls.Add(Me.T_TABLE_PERCENTAGE)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.T_TD_PERCENTAGE)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.CB_Print_Template2)
        Me.Panel1.Controls.Add(Me.CB_Hide_Price_On_Label)
        Me.Panel1.Controls.Add(Me.CB_Hide_CARAT)
        Me.Panel1.Controls.Add(Me.CB_Parcel)
        Me.Panel1.Controls.Add(Me.CB_Unit)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CB_Sell_By_Piece)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.CB_Stone_Name)
        Me.Panel1.Controls.Add(Me.Label105)
        Me.Panel1.Controls.Add(Me.T_DIMENSIONS_DEPTH)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.T_DIMENSIONS_WIDTH)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.T_DIMENSIONS_LENGTH)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Panel1.Controls.Add(Me.CB_Collection)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.CB_Update_Total_SELLING)
        Me.Panel1.Controls.Add(Me.B_Selling_Discount)
        Me.Panel1.Controls.Add(Me.B_History)
        Me.Panel1.Controls.Add(Me.L_Warehouse)
        Me.Panel1.Controls.Add(Me.CB_Update_Total_Cost)
        Me.Panel1.Controls.Add(Me.B_Cal_Discount)
        Me.Panel1.Controls.Add(Me.CB_Warehouse)
        Me.Panel1.Controls.Add(Me.T_Stone_Size)
        Me.Panel1.Controls.Add(Me.B_Return_Supplier)
        Me.Panel1.Controls.Add(Me.B_Delete)
        Me.Panel1.Controls.Add(Me.B_Get_Net_Cachette_Number)
        Me.Panel1.Controls.Add(Me.T_Cachette_Number)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.B_Update)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.BP_Print_Barcode)
        Me.Panel1.Controls.Add(Me.CB_Shades)
        Me.Panel1.Controls.Add(Me.PB_Shape)
        Me.Panel1.Controls.Add(Me.T_Carat)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.CB_FL)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.T_Stones_Count)
        Me.Panel1.Controls.Add(Me.CB_Clarity)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.CB_No_Stones)
        Me.Panel1.Controls.Add(Me.CB_Cut)
        Me.Panel1.Controls.Add(Me.P_Diamond_Main_Certificate)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.CB_Color)
        Me.Panel1.Controls.Add(Me.BP_Capture_Image)
        Me.Panel1.Controls.Add(Me.CB_Certificate)
        Me.Panel1.Controls.Add(Me.BP_Upload_Image)
        Me.Panel1.Controls.Add(Me.PB_Gallery1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CB_Category)
        Me.Panel1.Controls.Add(Me.T_Ref_Number)
        Me.Panel1.Controls.Add(Me.T_Description)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.T_Supplier_Name)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Location = New System.Drawing.Point(5, 447)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1891, 436)
        Me.Panel1.TabIndex = 18718
        '
        'CB_Stone_Treatment
        '
        Me.CB_Stone_Treatment.BackColor = System.Drawing.Color.White
        Me.CB_Stone_Treatment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Treatment.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Treatment.FormattingEnabled = True
        Me.CB_Stone_Treatment.Location = New System.Drawing.Point(1431, 220)
        Me.CB_Stone_Treatment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Stone_Treatment.Name = "CB_Stone_Treatment"
        Me.CB_Stone_Treatment.Size = New System.Drawing.Size(199, 28)
        Me.CB_Stone_Treatment.TabIndex = 77845
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.White
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(1431, 166)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(199, 28)
        Me.CB_Origin.TabIndex = 18887
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(1427, 198)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(133, 20)
        Me.Label41.TabIndex = 18872
        Me.Label41.Text = "Stone Treatment"
        '
        'B_Cancel_Crop
        '
        Me.B_Cancel_Crop.BackColor = System.Drawing.Color.Gray
        Me.B_Cancel_Crop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel_Crop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Cancel_Crop.FlatAppearance.BorderSize = 0
        Me.B_Cancel_Crop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel_Crop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel_Crop.ForeColor = System.Drawing.Color.White
        Me.B_Cancel_Crop.Location = New System.Drawing.Point(1807, 286)
        Me.B_Cancel_Crop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cancel_Crop.Name = "B_Cancel_Crop"
        Me.B_Cancel_Crop.Size = New System.Drawing.Size(77, 42)
        Me.B_Cancel_Crop.TabIndex = 77844
        Me.B_Cancel_Crop.Text = "Cancel"
        Me.B_Cancel_Crop.UseVisualStyleBackColor = False
        '
        'L_Origin
        '
        Me.L_Origin.AutoSize = True
        Me.L_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Origin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Origin.Location = New System.Drawing.Point(1429, 144)
        Me.L_Origin.Name = "L_Origin"
        Me.L_Origin.Size = New System.Drawing.Size(54, 20)
        Me.L_Origin.TabIndex = 18888
        Me.L_Origin.Text = "Origin"
        '
        'B_CROP
        '
        Me.B_CROP.BackColor = System.Drawing.Color.Gray
        Me.B_CROP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CROP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CROP.FlatAppearance.BorderSize = 0
        Me.B_CROP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CROP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CROP.ForeColor = System.Drawing.Color.White
        Me.B_CROP.Location = New System.Drawing.Point(1641, 286)
        Me.B_CROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_CROP.Name = "B_CROP"
        Me.B_CROP.Size = New System.Drawing.Size(77, 42)
        Me.B_CROP.TabIndex = 77843
        Me.B_CROP.Text = "Crop"
        Me.B_CROP.UseVisualStyleBackColor = False
        '
        'B_Save_Crop
        '
        Me.B_Save_Crop.BackColor = System.Drawing.Color.Gray
        Me.B_Save_Crop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Crop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_Crop.FlatAppearance.BorderSize = 0
        Me.B_Save_Crop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Crop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Crop.ForeColor = System.Drawing.Color.White
        Me.B_Save_Crop.Location = New System.Drawing.Point(1723, 286)
        Me.B_Save_Crop.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Save_Crop.Name = "B_Save_Crop"
        Me.B_Save_Crop.Size = New System.Drawing.Size(77, 42)
        Me.B_Save_Crop.TabIndex = 77842
        Me.B_Save_Crop.Text = "Save"
        Me.B_Save_Crop.UseVisualStyleBackColor = False
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(1429, 114)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(199, 28)
        Me.CB_Group.TabIndex = 77840
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(1428, 91)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 20)
        Me.Label35.TabIndex = 77841
        Me.Label35.Text = "Group"
        '
        'CB_Brand
        '
        Me.CB_Brand.BackColor = System.Drawing.Color.White
        Me.CB_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Brand.ForeColor = System.Drawing.Color.Black
        Me.CB_Brand.FormattingEnabled = True
        Me.CB_Brand.Location = New System.Drawing.Point(1187, 114)
        Me.CB_Brand.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Brand.Name = "CB_Brand"
        Me.CB_Brand.Size = New System.Drawing.Size(193, 28)
        Me.CB_Brand.TabIndex = 77838
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(1187, 91)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(54, 20)
        Me.Label73.TabIndex = 77839
        Me.Label73.Text = "Brand"
        '
        'CB_LASER
        '
        Me.CB_LASER.BackColor = System.Drawing.Color.Gray
        Me.CB_LASER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_LASER.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_LASER.ForeColor = System.Drawing.Color.White
        Me.CB_LASER.Location = New System.Drawing.Point(1207, 33)
        Me.CB_LASER.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_LASER.Name = "CB_LASER"
        Me.CB_LASER.Size = New System.Drawing.Size(183, 32)
        Me.CB_LASER.TabIndex = 18875
        Me.CB_LASER.Text = "LASER ENGRAVED"
        Me.CB_LASER.UseVisualStyleBackColor = False
        '
        'T_TABLE_PERCENTAGE
        '
        Me.T_TABLE_PERCENTAGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TABLE_PERCENTAGE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TABLE_PERCENTAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TABLE_PERCENTAGE.ForeColor = System.Drawing.Color.Black
        Me.T_TABLE_PERCENTAGE.Location = New System.Drawing.Point(1543, 350)
        Me.T_TABLE_PERCENTAGE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TABLE_PERCENTAGE.Name = "T_TABLE_PERCENTAGE"
        Me.T_TABLE_PERCENTAGE.Size = New System.Drawing.Size(113, 26)
        Me.T_TABLE_PERCENTAGE.TabIndex = 18873
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(1541, 325)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(78, 20)
        Me.Label33.TabIndex = 18874
        Me.Label33.Text = "TABLE%"
        '
        'T_TD_PERCENTAGE
        '
        Me.T_TD_PERCENTAGE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_TD_PERCENTAGE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TD_PERCENTAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_TD_PERCENTAGE.ForeColor = System.Drawing.Color.Black
        Me.T_TD_PERCENTAGE.Location = New System.Drawing.Point(1541, 404)
        Me.T_TD_PERCENTAGE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_TD_PERCENTAGE.Name = "T_TD_PERCENTAGE"
        Me.T_TD_PERCENTAGE.Size = New System.Drawing.Size(115, 26)
        Me.T_TD_PERCENTAGE.TabIndex = 18871
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(1541, 379)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 20)
        Me.Label34.TabIndex = 18872
        Me.Label34.Text = "TD%"
        '
        'CB_Print_Template2
        '
        Me.CB_Print_Template2.AutoSize = True
        Me.CB_Print_Template2.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Template2.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Template2.Location = New System.Drawing.Point(1207, 148)
        Me.CB_Print_Template2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Print_Template2.Name = "CB_Print_Template2"
        Me.CB_Print_Template2.Size = New System.Drawing.Size(134, 21)
        Me.CB_Print_Template2.TabIndex = 18866
        Me.CB_Print_Template2.Text = "Print Template 2"
        Me.CB_Print_Template2.UseVisualStyleBackColor = True
        '
        'CB_Hide_Price_On_Label
        '
        Me.CB_Hide_Price_On_Label.AutoSize = True
        Me.CB_Hide_Price_On_Label.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_Price_On_Label.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_Price_On_Label.Location = New System.Drawing.Point(1207, 199)
        Me.CB_Hide_Price_On_Label.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Hide_Price_On_Label.Name = "CB_Hide_Price_On_Label"
        Me.CB_Hide_Price_On_Label.Size = New System.Drawing.Size(157, 21)
        Me.CB_Hide_Price_On_Label.TabIndex = 18866
        Me.CB_Hide_Price_On_Label.Text = "Hide Price On Label"
        Me.CB_Hide_Price_On_Label.UseVisualStyleBackColor = True
        '
        'CB_Hide_CARAT
        '
        Me.CB_Hide_CARAT.AutoSize = True
        Me.CB_Hide_CARAT.BackColor = System.Drawing.Color.Gray
        Me.CB_Hide_CARAT.ForeColor = System.Drawing.Color.White
        Me.CB_Hide_CARAT.Location = New System.Drawing.Point(1207, 175)
        Me.CB_Hide_CARAT.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CB_Hide_CARAT.Name = "CB_Hide_CARAT"
        Me.CB_Hide_CARAT.Size = New System.Drawing.Size(159, 21)
        Me.CB_Hide_CARAT.TabIndex = 18865
        Me.CB_Hide_CARAT.Text = "Hide Carat On Label"
        Me.CB_Hide_CARAT.UseVisualStyleBackColor = True
        '
        'CB_Parcel
        '
        Me.CB_Parcel.BackColor = System.Drawing.Color.Gray
        Me.CB_Parcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Parcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.8!)
        Me.CB_Parcel.ForeColor = System.Drawing.Color.White
        Me.CB_Parcel.Location = New System.Drawing.Point(1672, 33)
        Me.CB_Parcel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Parcel.Name = "CB_Parcel"
        Me.CB_Parcel.Size = New System.Drawing.Size(183, 32)
        Me.CB_Parcel.TabIndex = 18864
        Me.CB_Parcel.Text = "PARCEL ITEMS"
        Me.CB_Parcel.UseVisualStyleBackColor = False
        '
        'CB_Unit
        '
        Me.CB_Unit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Unit.ForeColor = System.Drawing.Color.Black
        Me.CB_Unit.FormattingEnabled = True
        Me.CB_Unit.Items.AddRange(New Object() {"ct", "g", "pc"})
        Me.CB_Unit.Location = New System.Drawing.Point(833, 37)
        Me.CB_Unit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Unit.Name = "CB_Unit"
        Me.CB_Unit.Size = New System.Drawing.Size(65, 28)
        Me.CB_Unit.TabIndex = 18862
        Me.CB_Unit.Text = "ct"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(833, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 20)
        Me.Label1.TabIndex = 18863
        Me.Label1.Text = "UNIT"
        '
        'CB_Sell_By_Piece
        '
        Me.CB_Sell_By_Piece.BackColor = System.Drawing.Color.Gray
        Me.CB_Sell_By_Piece.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Sell_By_Piece.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.8!)
        Me.CB_Sell_By_Piece.ForeColor = System.Drawing.Color.White
        Me.CB_Sell_By_Piece.Location = New System.Drawing.Point(1413, 33)
        Me.CB_Sell_By_Piece.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Sell_By_Piece.Name = "CB_Sell_By_Piece"
        Me.CB_Sell_By_Piece.Size = New System.Drawing.Size(183, 32)
        Me.CB_Sell_By_Piece.TabIndex = 18861
        Me.CB_Sell_By_Piece.Text = "SELL STONE BY PIECE"
        Me.CB_Sell_By_Piece.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(549, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(116, 20)
        Me.Label11.TabIndex = 18860
        Me.Label11.Text = "AVG WEIGHT"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(557, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 20)
        Me.Label30.TabIndex = 18859
        Me.Label30.Text = "STONE SIZE"
        '
        'CB_Stone_Name
        '
        Me.CB_Stone_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stone_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stone_Name.ForeColor = System.Drawing.Color.Black
        Me.CB_Stone_Name.FormattingEnabled = True
        Me.CB_Stone_Name.Location = New System.Drawing.Point(647, 234)
        Me.CB_Stone_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stone_Name.Name = "CB_Stone_Name"
        Me.CB_Stone_Name.Size = New System.Drawing.Size(183, 28)
        Me.CB_Stone_Name.TabIndex = 18857
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(648, 208)
        Me.Label105.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(176, 20)
        Me.Label105.TabIndex = 18858
        Me.Label105.Text = "STONE NAME / TYPE"
        '
        'T_DIMENSIONS_DEPTH
        '
        Me.T_DIMENSIONS_DEPTH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DIMENSIONS_DEPTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_DEPTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_DEPTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_DEPTH.Location = New System.Drawing.Point(757, 174)
        Me.T_DIMENSIONS_DEPTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_DEPTH.Name = "T_DIMENSIONS_DEPTH"
        Me.T_DIMENSIONS_DEPTH.Size = New System.Drawing.Size(73, 26)
        Me.T_DIMENSIONS_DEPTH.TabIndex = 18853
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(756, 146)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 20)
        Me.Label15.TabIndex = 18856
        Me.Label15.Text = "DEPTH"
        '
        'T_DIMENSIONS_WIDTH
        '
        Me.T_DIMENSIONS_WIDTH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DIMENSIONS_WIDTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_WIDTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_WIDTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_WIDTH.Location = New System.Drawing.Point(647, 174)
        Me.T_DIMENSIONS_WIDTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_WIDTH.Name = "T_DIMENSIONS_WIDTH"
        Me.T_DIMENSIONS_WIDTH.Size = New System.Drawing.Size(73, 26)
        Me.T_DIMENSIONS_WIDTH.TabIndex = 18852
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(645, 146)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 20)
        Me.Label28.TabIndex = 18855
        Me.Label28.Text = "WIDTH"
        '
        'T_DIMENSIONS_LENGTH
        '
        Me.T_DIMENSIONS_LENGTH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DIMENSIONS_LENGTH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DIMENSIONS_LENGTH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_DIMENSIONS_LENGTH.ForeColor = System.Drawing.Color.Black
        Me.T_DIMENSIONS_LENGTH.Location = New System.Drawing.Point(541, 174)
        Me.T_DIMENSIONS_LENGTH.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_DIMENSIONS_LENGTH.Name = "T_DIMENSIONS_LENGTH"
        Me.T_DIMENSIONS_LENGTH.Size = New System.Drawing.Size(73, 26)
        Me.T_DIMENSIONS_LENGTH.TabIndex = 18851
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(541, 146)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(78, 20)
        Me.Label29.TabIndex = 18854
        Me.Label29.Text = "LENGTH"
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(545, 274)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(285, 28)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18846
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(991, 114)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(180, 28)
        Me.CB_Collection.TabIndex = 18785
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(989, 92)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(116, 20)
        Me.Label45.TabIndex = 18784
        Me.Label45.Text = "COLLECTION"
        '
        'CB_Update_Total_SELLING
        '
        Me.CB_Update_Total_SELLING.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_Total_SELLING.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_Total_SELLING.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CB_Update_Total_SELLING.ForeColor = System.Drawing.Color.White
        Me.CB_Update_Total_SELLING.Location = New System.Drawing.Point(545, 369)
        Me.CB_Update_Total_SELLING.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Update_Total_SELLING.Name = "CB_Update_Total_SELLING"
        Me.CB_Update_Total_SELLING.Size = New System.Drawing.Size(120, 47)
        Me.CB_Update_Total_SELLING.TabIndex = 18783
        Me.CB_Update_Total_SELLING.Text = "OVERRIDE TOTAL SELLING"
        Me.CB_Update_Total_SELLING.UseVisualStyleBackColor = True
        '
        'B_Selling_Discount
        '
        Me.B_Selling_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Selling_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Selling_Discount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Selling_Discount.FlatAppearance.BorderSize = 0
        Me.B_Selling_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Selling_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Selling_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Selling_Discount.Location = New System.Drawing.Point(709, 369)
        Me.B_Selling_Discount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.B_Selling_Discount.Name = "B_Selling_Discount"
        Me.B_Selling_Discount.Size = New System.Drawing.Size(120, 47)
        Me.B_Selling_Discount.TabIndex = 18782
        Me.B_Selling_Discount.Text = "CALCULATE DISCOUNT"
        Me.B_Selling_Discount.UseVisualStyleBackColor = False
        Me.B_Selling_Discount.Visible = False
        '
        'B_History
        '
        Me.B_History.BackColor = System.Drawing.Color.Gray
        Me.B_History.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_History.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_History.FlatAppearance.BorderSize = 0
        Me.B_History.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_History.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_History.ForeColor = System.Drawing.Color.White
        Me.B_History.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_History.Location = New System.Drawing.Point(1352, 265)
        Me.B_History.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_History.Name = "B_History"
        Me.B_History.Size = New System.Drawing.Size(181, 39)
        Me.B_History.TabIndex = 18781
        Me.B_History.Text = "Item History"
        Me.B_History.UseVisualStyleBackColor = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(843, 92)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
        Me.L_Warehouse.TabIndex = 18758
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Update_Total_Cost
        '
        Me.CB_Update_Total_Cost.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_Total_Cost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.CB_Update_Total_Cost.ForeColor = System.Drawing.Color.White
        Me.CB_Update_Total_Cost.Location = New System.Drawing.Point(545, 313)
        Me.CB_Update_Total_Cost.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Update_Total_Cost.Name = "CB_Update_Total_Cost"
        Me.CB_Update_Total_Cost.Size = New System.Drawing.Size(120, 47)
        Me.CB_Update_Total_Cost.TabIndex = 18757
        Me.CB_Update_Total_Cost.Text = "OVERRIDE TOTAL COST"
        Me.CB_Update_Total_Cost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Update_Total_Cost.UseVisualStyleBackColor = True
        '
        'B_Cal_Discount
        '
        Me.B_Cal_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Cal_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cal_Discount.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Cal_Discount.FlatAppearance.BorderSize = 0
        Me.B_Cal_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cal_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!)
        Me.B_Cal_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Cal_Discount.Location = New System.Drawing.Point(709, 311)
        Me.B_Cal_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cal_Discount.Name = "B_Cal_Discount"
        Me.B_Cal_Discount.Size = New System.Drawing.Size(120, 47)
        Me.B_Cal_Discount.TabIndex = 18756
        Me.B_Cal_Discount.Text = "CALCULATE DISCOUNT"
        Me.B_Cal_Discount.UseVisualStyleBackColor = False
        Me.B_Cal_Discount.Visible = False
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(844, 116)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(139, 28)
        Me.CB_Warehouse.TabIndex = 18759
        '
        'T_Stone_Size
        '
        Me.T_Stone_Size.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Size.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Size.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stone_Size.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Size.Location = New System.Drawing.Point(541, 117)
        Me.T_Stone_Size.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stone_Size.Name = "T_Stone_Size"
        Me.T_Stone_Size.Size = New System.Drawing.Size(139, 26)
        Me.T_Stone_Size.TabIndex = 18755
        '
        'B_Return_Supplier
        '
        Me.B_Return_Supplier.BackColor = System.Drawing.Color.Gray
        Me.B_Return_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Return_Supplier.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Return_Supplier.FlatAppearance.BorderSize = 0
        Me.B_Return_Supplier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Return_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Return_Supplier.ForeColor = System.Drawing.Color.White
        Me.B_Return_Supplier.Location = New System.Drawing.Point(1189, 379)
        Me.B_Return_Supplier.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Return_Supplier.Name = "B_Return_Supplier"
        Me.B_Return_Supplier.Size = New System.Drawing.Size(149, 54)
        Me.B_Return_Supplier.TabIndex = 18754
        Me.B_Return_Supplier.Text = "RETURN TO SUPPLIER"
        Me.B_Return_Supplier.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.Gray
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(1352, 377)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(181, 55)
        Me.B_Delete.TabIndex = 18753
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'B_Get_Net_Cachette_Number
        '
        Me.B_Get_Net_Cachette_Number.BackColor = System.Drawing.Color.Gray
        Me.B_Get_Net_Cachette_Number.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Get_Net_Cachette_Number.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.B_Get_Net_Cachette_Number.FlatAppearance.BorderSize = 0
        Me.B_Get_Net_Cachette_Number.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Get_Net_Cachette_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.2!)
        Me.B_Get_Net_Cachette_Number.ForeColor = System.Drawing.Color.White
        Me.B_Get_Net_Cachette_Number.Location = New System.Drawing.Point(1189, 304)
        Me.B_Get_Net_Cachette_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Get_Net_Cachette_Number.Name = "B_Get_Net_Cachette_Number"
        Me.B_Get_Net_Cachette_Number.Size = New System.Drawing.Size(149, 32)
        Me.B_Get_Net_Cachette_Number.TabIndex = 18724
        Me.B_Get_Net_Cachette_Number.Text = "GET CACHETTE #"
        Me.B_Get_Net_Cachette_Number.UseVisualStyleBackColor = True
        Me.B_Get_Net_Cachette_Number.Visible = False
        '
        'T_Cachette_Number
        '
        Me.T_Cachette_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cachette_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cachette_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cachette_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Cachette_Number.Location = New System.Drawing.Point(1189, 336)
        Me.T_Cachette_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Cachette_Number.Name = "T_Cachette_Number"
        Me.T_Cachette_Number.Size = New System.Drawing.Size(149, 26)
        Me.T_Cachette_Number.TabIndex = 18725
        Me.T_Cachette_Number.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.T_Total_Cost_Price_CT)
        Me.GroupBox2.Controls.Add(Me.L_Purchase_Amount_Per_Carat)
        Me.GroupBox2.Controls.Add(Me.L_Disc_Selling)
        Me.GroupBox2.Controls.Add(Me.T_Purchase_Price_Carat)
        Me.GroupBox2.Controls.Add(Me.T_Selling_Discount)
        Me.GroupBox2.Controls.Add(Me.L_Selling_Amount_Per_Carat)
        Me.GroupBox2.Controls.Add(Me.T_Selling_Price_Carat)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.L_Disc_Cost)
        Me.GroupBox2.Controls.Add(Me.T_Purchase_Discount)
        Me.GroupBox2.Controls.Add(Me.T_Total_Selling_Price_CT)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(5, 265)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.GroupBox2.Size = New System.Drawing.Size(523, 164)
        Me.GroupBox2.TabIndex = 18752
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PRICING"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(341, 108)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(139, 20)
        Me.Label5.TabIndex = 1959
        Me.Label5.Text = "TOTAL SELLING"
        '
        'T_Total_Cost_Price_CT
        '
        Me.T_Total_Cost_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price_CT.Location = New System.Drawing.Point(345, 57)
        Me.T_Total_Cost_Price_CT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Cost_Price_CT.Name = "T_Total_Cost_Price_CT"
        Me.T_Total_Cost_Price_CT.ReadOnly = True
        Me.T_Total_Cost_Price_CT.Size = New System.Drawing.Size(153, 26)
        Me.T_Total_Cost_Price_CT.TabIndex = 1956
        '
        'L_Purchase_Amount_Per_Carat
        '
        Me.L_Purchase_Amount_Per_Carat.AutoSize = True
        Me.L_Purchase_Amount_Per_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Purchase_Amount_Per_Carat.ForeColor = System.Drawing.Color.Black
        Me.L_Purchase_Amount_Per_Carat.Location = New System.Drawing.Point(8, 32)
        Me.L_Purchase_Amount_Per_Carat.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Purchase_Amount_Per_Carat.Name = "L_Purchase_Amount_Per_Carat"
        Me.L_Purchase_Amount_Per_Carat.Size = New System.Drawing.Size(174, 20)
        Me.L_Purchase_Amount_Per_Carat.TabIndex = 1934
        Me.L_Purchase_Amount_Per_Carat.Text = "PURCHASE AMT /CT"
        '
        'L_Disc_Selling
        '
        Me.L_Disc_Selling.AutoSize = True
        Me.L_Disc_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Disc_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Disc_Selling.Location = New System.Drawing.Point(229, 108)
        Me.L_Disc_Selling.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Disc_Selling.Name = "L_Disc_Selling"
        Me.L_Disc_Selling.Size = New System.Drawing.Size(64, 20)
        Me.L_Disc_Selling.TabIndex = 1953
        Me.L_Disc_Selling.Text = "DISC%"
        '
        'T_Purchase_Price_Carat
        '
        Me.T_Purchase_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Price_Carat.Location = New System.Drawing.Point(5, 57)
        Me.T_Purchase_Price_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Purchase_Price_Carat.Name = "T_Purchase_Price_Carat"
        Me.T_Purchase_Price_Carat.Size = New System.Drawing.Size(189, 26)
        Me.T_Purchase_Price_Carat.TabIndex = 11
        '
        'T_Selling_Discount
        '
        Me.T_Selling_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Discount.Location = New System.Drawing.Point(229, 132)
        Me.T_Selling_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Selling_Discount.Name = "T_Selling_Discount"
        Me.T_Selling_Discount.Size = New System.Drawing.Size(93, 26)
        Me.T_Selling_Discount.TabIndex = 14
        '
        'L_Selling_Amount_Per_Carat
        '
        Me.L_Selling_Amount_Per_Carat.AutoSize = True
        Me.L_Selling_Amount_Per_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Selling_Amount_Per_Carat.ForeColor = System.Drawing.Color.Black
        Me.L_Selling_Amount_Per_Carat.Location = New System.Drawing.Point(4, 108)
        Me.L_Selling_Amount_Per_Carat.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Selling_Amount_Per_Carat.Name = "L_Selling_Amount_Per_Carat"
        Me.L_Selling_Amount_Per_Carat.Size = New System.Drawing.Size(157, 20)
        Me.L_Selling_Amount_Per_Carat.TabIndex = 1940
        Me.L_Selling_Amount_Per_Carat.Text = "SELLING AMT / CT"
        '
        'T_Selling_Price_Carat
        '
        Me.T_Selling_Price_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_Carat.Location = New System.Drawing.Point(5, 132)
        Me.T_Selling_Price_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Selling_Price_Carat.Name = "T_Selling_Price_Carat"
        Me.T_Selling_Price_Carat.Size = New System.Drawing.Size(185, 26)
        Me.T_Selling_Price_Carat.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(343, 32)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 20)
        Me.Label10.TabIndex = 1957
        Me.Label10.Text = "TOTAL COST"
        '
        'L_Disc_Cost
        '
        Me.L_Disc_Cost.AutoSize = True
        Me.L_Disc_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Disc_Cost.ForeColor = System.Drawing.Color.Black
        Me.L_Disc_Cost.Location = New System.Drawing.Point(229, 32)
        Me.L_Disc_Cost.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Disc_Cost.Name = "L_Disc_Cost"
        Me.L_Disc_Cost.Size = New System.Drawing.Size(64, 20)
        Me.L_Disc_Cost.TabIndex = 1945
        Me.L_Disc_Cost.Text = "DISC%"
        '
        'T_Purchase_Discount
        '
        Me.T_Purchase_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Purchase_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Purchase_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Purchase_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Purchase_Discount.Location = New System.Drawing.Point(229, 57)
        Me.T_Purchase_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Purchase_Discount.Name = "T_Purchase_Discount"
        Me.T_Purchase_Discount.Size = New System.Drawing.Size(87, 26)
        Me.T_Purchase_Discount.TabIndex = 12
        '
        'T_Total_Selling_Price_CT
        '
        Me.T_Total_Selling_Price_CT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price_CT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price_CT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price_CT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price_CT.Location = New System.Drawing.Point(345, 132)
        Me.T_Total_Selling_Price_CT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Selling_Price_CT.Name = "T_Total_Selling_Price_CT"
        Me.T_Total_Selling_Price_CT.ReadOnly = True
        Me.T_Total_Selling_Price_CT.Size = New System.Drawing.Size(157, 26)
        Me.T_Total_Selling_Price_CT.TabIndex = 1958
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(1352, 313)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(181, 55)
        Me.B_Update.TabIndex = 18751
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Cut)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Symmetry)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.CB_Finish_Polish)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(11, 162)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(517, 89)
        Me.GroupBox1.TabIndex = 18750
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FINISH"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 20)
        Me.Label2.TabIndex = 18717
        Me.Label2.Text = "CUT"
        '
        'CB_Finish_Cut
        '
        Me.CB_Finish_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Finish_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Cut.FormattingEnabled = True
        Me.CB_Finish_Cut.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Cut.Location = New System.Drawing.Point(0, 54)
        Me.CB_Finish_Cut.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Finish_Cut.Name = "CB_Finish_Cut"
        Me.CB_Finish_Cut.Size = New System.Drawing.Size(139, 28)
        Me.CB_Finish_Cut.TabIndex = 18716
        '
        'CB_Finish_Symmetry
        '
        Me.CB_Finish_Symmetry.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Finish_Symmetry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Symmetry.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Symmetry.FormattingEnabled = True
        Me.CB_Finish_Symmetry.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Symmetry.Location = New System.Drawing.Point(339, 54)
        Me.CB_Finish_Symmetry.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Finish_Symmetry.Name = "CB_Finish_Symmetry"
        Me.CB_Finish_Symmetry.Size = New System.Drawing.Size(156, 28)
        Me.CB_Finish_Symmetry.TabIndex = 18644
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(337, 30)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 20)
        Me.Label27.TabIndex = 18647
        Me.Label27.Text = "SYMMETRY"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(173, 32)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 20)
        Me.Label26.TabIndex = 18646
        Me.Label26.Text = "POLISH"
        '
        'CB_Finish_Polish
        '
        Me.CB_Finish_Polish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Finish_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Finish_Polish.ForeColor = System.Drawing.Color.Black
        Me.CB_Finish_Polish.FormattingEnabled = True
        Me.CB_Finish_Polish.Items.AddRange(New Object() {"Any", "Ideal", "Excellent", "Very Good", "Good", "Fair", "Poor"})
        Me.CB_Finish_Polish.Location = New System.Drawing.Point(176, 54)
        Me.CB_Finish_Polish.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Finish_Polish.Name = "CB_Finish_Polish"
        Me.CB_Finish_Polish.Size = New System.Drawing.Size(139, 28)
        Me.CB_Finish_Polish.TabIndex = 18643
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(545, 210)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 20)
        Me.Label6.TabIndex = 18749
        Me.Label6.Text = "SHADES"
        '
        'BP_Print_Barcode
        '
        Me.BP_Print_Barcode.BackColor = System.Drawing.Color.Transparent
        Me.BP_Print_Barcode.BackgroundImage = CType(resources.GetObject("BP_Print_Barcode.BackgroundImage"), System.Drawing.Image)
        Me.BP_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.BP_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Print_Barcode.ForeColor = System.Drawing.Color.Black
        Me.BP_Print_Barcode.Location = New System.Drawing.Point(1207, 235)
        Me.BP_Print_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Print_Barcode.Name = "BP_Print_Barcode"
        Me.BP_Print_Barcode.Size = New System.Drawing.Size(75, 55)
        Me.BP_Print_Barcode.TabIndex = 18626
        Me.BP_Print_Barcode.UseVisualStyleBackColor = False
        '
        'CB_Shades
        '
        Me.CB_Shades.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Shades.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Shades.ForeColor = System.Drawing.Color.Black
        Me.CB_Shades.FormattingEnabled = True
        Me.CB_Shades.Items.AddRange(New Object() {"None/White", "No BGM", "No Mixed", "No Yellow", "No Brown", "No Green", "No Grey", "No Black", "No Pink", "No Blue"})
        Me.CB_Shades.Location = New System.Drawing.Point(545, 235)
        Me.CB_Shades.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Shades.Name = "CB_Shades"
        Me.CB_Shades.Size = New System.Drawing.Size(97, 28)
        Me.CB_Shades.TabIndex = 18748
        '
        'PB_Shape
        '
        Me.PB_Shape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Shape.Location = New System.Drawing.Point(1712, 351)
        Me.PB_Shape.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Shape.Name = "PB_Shape"
        Me.PB_Shape.Size = New System.Drawing.Size(107, 80)
        Me.PB_Shape.TabIndex = 18747
        Me.PB_Shape.TabStop = False
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(907, 39)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(85, 26)
        Me.T_Carat.TabIndex = 18732
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(187, 96)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 20)
        Me.Label19.TabIndex = 18729
        Me.Label19.Text = "COLOR"
        '
        'CB_FL
        '
        Me.CB_FL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_FL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_FL.ForeColor = System.Drawing.Color.Black
        Me.CB_FL.FormattingEnabled = True
        Me.CB_FL.Items.AddRange(New Object() {"None", "Very Slight", "Faint / Slight", "Medium", "Strong", "Very Strong"})
        Me.CB_FL.Location = New System.Drawing.Point(349, 117)
        Me.CB_FL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_FL.Name = "CB_FL"
        Me.CB_FL.Size = New System.Drawing.Size(153, 28)
        Me.CB_FL.TabIndex = 18733
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(11, 94)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(78, 20)
        Me.Label18.TabIndex = 18728
        Me.Label18.Text = "CLARITY"
        '
        'T_Stones_Count
        '
        Me.T_Stones_Count.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stones_Count.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Count.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Stones_Count.ForeColor = System.Drawing.Color.Black
        Me.T_Stones_Count.Location = New System.Drawing.Point(701, 117)
        Me.T_Stones_Count.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stones_Count.Name = "T_Stones_Count"
        Me.T_Stones_Count.Size = New System.Drawing.Size(127, 26)
        Me.T_Stones_Count.TabIndex = 18722
        '
        'CB_Clarity
        '
        Me.CB_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_Clarity.FormattingEnabled = True
        Me.CB_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "VS-GSI", "Other"})
        Me.CB_Clarity.Location = New System.Drawing.Point(11, 117)
        Me.CB_Clarity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Clarity.Name = "CB_Clarity"
        Me.CB_Clarity.Size = New System.Drawing.Size(139, 28)
        Me.CB_Clarity.TabIndex = 18720
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(351, 94)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 20)
        Me.Label25.TabIndex = 18734
        Me.Label25.Text = "FL"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(997, 15)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 20)
        Me.Label16.TabIndex = 18727
        Me.Label16.Text = "CUT / SHAPE"
        '
        'CB_No_Stones
        '
        Me.CB_No_Stones.BackColor = System.Drawing.Color.Gray
        Me.CB_No_Stones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_No_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_No_Stones.ForeColor = System.Drawing.Color.White
        Me.CB_No_Stones.Location = New System.Drawing.Point(848, 161)
        Me.CB_No_Stones.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_No_Stones.Name = "CB_No_Stones"
        Me.CB_No_Stones.Size = New System.Drawing.Size(323, 25)
        Me.CB_No_Stones.TabIndex = 18735
        Me.CB_No_Stones.Text = "STONES NOT COUNTED"
        Me.CB_No_Stones.UseVisualStyleBackColor = False
        '
        'CB_Cut
        '
        Me.CB_Cut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Cut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Cut.ForeColor = System.Drawing.Color.Black
        Me.CB_Cut.FormattingEnabled = True
        Me.CB_Cut.Items.AddRange(New Object() {"Rough", "Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Glam", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Mixed", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rectangular", "Rose", "Round", "Round Brilliant", "Shield", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        Me.CB_Cut.Location = New System.Drawing.Point(1001, 37)
        Me.CB_Cut.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Cut.Name = "CB_Cut"
        Me.CB_Cut.Size = New System.Drawing.Size(169, 28)
        Me.CB_Cut.TabIndex = 18719
        '
        'P_Diamond_Main_Certificate
        '
        Me.P_Diamond_Main_Certificate.BackColor = System.Drawing.Color.White
        Me.P_Diamond_Main_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.Label23)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.T_Certificate_Number)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.CB_Certificate_Type)
        Me.P_Diamond_Main_Certificate.Controls.Add(Me.Label20)
        Me.P_Diamond_Main_Certificate.Location = New System.Drawing.Point(848, 234)
        Me.P_Diamond_Main_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Diamond_Main_Certificate.Name = "P_Diamond_Main_Certificate"
        Me.P_Diamond_Main_Certificate.Size = New System.Drawing.Size(323, 137)
        Me.P_Diamond_Main_Certificate.TabIndex = 18744
        Me.P_Diamond_Main_Certificate.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(5, 7)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(163, 20)
        Me.Label23.TabIndex = 1920
        Me.Label23.Text = "CERTIFICATE TYPE"
        '
        'T_Certificate_Number
        '
        Me.T_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Certificate_Number.Location = New System.Drawing.Point(5, 100)
        Me.T_Certificate_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Certificate_Number.Name = "T_Certificate_Number"
        Me.T_Certificate_Number.Size = New System.Drawing.Size(311, 26)
        Me.T_Certificate_Number.TabIndex = 16
        '
        'CB_Certificate_Type
        '
        Me.CB_Certificate_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Certificate_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Certificate_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Certificate_Type.FormattingEnabled = True
        Me.CB_Certificate_Type.Items.AddRange(New Object() {"GIA", "GRA", "RAP", "AGS", "HRD", "IGI", "RFC", "CGL", "DCLA", "GCAL", "GHI", "IIDGR", "GSI", "NGTC", "PGS", "OTHER"})
        Me.CB_Certificate_Type.Location = New System.Drawing.Point(5, 32)
        Me.CB_Certificate_Type.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Certificate_Type.Name = "CB_Certificate_Type"
        Me.CB_Certificate_Type.Size = New System.Drawing.Size(311, 28)
        Me.CB_Certificate_Type.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(5, 76)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(163, 20)
        Me.Label20.TabIndex = 1912
        Me.Label20.Text = "CERTIFICATE REF#"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(904, 14)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 20)
        Me.Label17.TabIndex = 18726
        Me.Label17.Text = "CARAT"
        '
        'CB_Color
        '
        Me.CB_Color.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Color.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Color.ForeColor = System.Drawing.Color.Black
        Me.CB_Color.FormattingEnabled = True
        Me.CB_Color.Items.AddRange(New Object() {"D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N-O", "P-R", "S-Z", "Other"})
        Me.CB_Color.Location = New System.Drawing.Point(187, 117)
        Me.CB_Color.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Color.Name = "CB_Color"
        Me.CB_Color.Size = New System.Drawing.Size(139, 28)
        Me.CB_Color.TabIndex = 18721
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
        Me.BP_Capture_Image.Location = New System.Drawing.Point(1680, 71)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(51, 53)
        Me.BP_Capture_Image.TabIndex = 18746
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'CB_Certificate
        '
        Me.CB_Certificate.BackColor = System.Drawing.Color.Gray
        Me.CB_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Certificate.ForeColor = System.Drawing.Color.White
        Me.CB_Certificate.Location = New System.Drawing.Point(848, 193)
        Me.CB_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Certificate.Name = "CB_Certificate"
        Me.CB_Certificate.Size = New System.Drawing.Size(323, 25)
        Me.CB_Certificate.TabIndex = 18745
        Me.CB_Certificate.Text = "CERTIFICATE"
        Me.CB_Certificate.UseVisualStyleBackColor = False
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
        Me.BP_Upload_Image.Location = New System.Drawing.Point(1781, 73)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(59, 53)
        Me.BP_Upload_Image.TabIndex = 18743
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1672, 132)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(175, 145)
        Me.PB_Gallery1.TabIndex = 18742
        Me.PB_Gallery1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(348, 18)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 18741
        Me.Label7.Text = "REF NUMBER"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 14)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 20)
        Me.Label9.TabIndex = 18740
        Me.Label9.Text = "CATEGORY"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(11, 38)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(315, 28)
        Me.CB_Category.TabIndex = 18736
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(349, 39)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_Ref_Number.TabIndex = 18737
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(539, 39)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(285, 26)
        Me.T_Description.TabIndex = 18738
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(541, 18)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 20)
        Me.Label13.TabIndex = 18739
        Me.Label13.Text = "DESCRIPTION"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(717, 94)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 20)
        Me.Label14.TabIndex = 18731
        Me.Label14.Text = "# STONES"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(851, 402)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.Size = New System.Drawing.Size(314, 26)
        Me.T_Supplier_Name.TabIndex = 18628
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(853, 379)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 20)
        Me.Label24.TabIndex = 18629
        Me.Label24.Text = "SUPPLIER NAME"
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1799, 229)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 50)
        Me.DG_Temp.TabIndex = 1969
        Me.DG_Temp.Visible = False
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
        Me.Button1.Location = New System.Drawing.Point(1653, 898)
        Me.Button1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 54)
        Me.Button1.TabIndex = 18755
        Me.Button1.Text = "CLOSE"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'P_Scroll
        '
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Up)
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Down)
        Me.P_Scroll.Location = New System.Drawing.Point(1544, 121)
        Me.P_Scroll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Scroll.Name = "P_Scroll"
        Me.P_Scroll.Size = New System.Drawing.Size(97, 187)
        Me.P_Scroll.TabIndex = 18756
        Me.P_Scroll.Visible = False
        '
        'BP_Scroll_Up
        '
        Me.BP_Scroll_Up.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Up.BackgroundImage = CType(resources.GetObject("BP_Scroll_Up.BackgroundImage"), System.Drawing.Image)
        Me.BP_Scroll_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Up.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Up.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(8, 10)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Up.TabIndex = 18692
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'BP_Scroll_Down
        '
        Me.BP_Scroll_Down.BackColor = System.Drawing.Color.Transparent
        Me.BP_Scroll_Down.BackgroundImage = CType(resources.GetObject("BP_Scroll_Down.BackgroundImage"), System.Drawing.Image)
        Me.BP_Scroll_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Scroll_Down.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BP_Scroll_Down.FlatAppearance.BorderSize = 0
        Me.BP_Scroll_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Scroll_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.White
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(8, 108)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Down.TabIndex = 18693
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox3.Controls.Add(Me.DTP_From)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.DTP_TO)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(1, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(395, 107)
        Me.GroupBox3.TabIndex = 18757
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(165, 33)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(58, 20)
        Me.Label36.TabIndex = 251
        Me.Label36.Text = "FROM"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.AutoSize = True
        Me.CB_ALL_DATES.BackColor = System.Drawing.Color.Gray
        Me.CB_ALL_DATES.Checked = True
        Me.CB_ALL_DATES.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_ALL_DATES.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_ALL_DATES.ForeColor = System.Drawing.Color.White
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(8, 42)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(123, 24)
        Me.CB_ALL_DATES.TabIndex = 254
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_ALL_DATES.UseVisualStyleBackColor = True
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(243, 30)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(143, 26)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(165, 71)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 20)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(243, 66)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(143, 26)
        Me.DTP_TO.TabIndex = 252
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox4.Controls.Add(Me.T_NUM)
        Me.GroupBox4.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox4.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(1677, 5)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(200, 103)
        Me.GroupBox4.TabIndex = 18758
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "CT REMAINING"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(31, 70)
        Me.RB_QTY_Less_1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(50, 24)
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
        Me.T_NUM.Location = New System.Drawing.Point(96, 70)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(51, 26)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(96, 27)
        Me.RB_Qty_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(61, 24)
        Me.RB_Qty_All.TabIndex = 267
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Checked = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(31, 28)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(54, 24)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.TabStop = True
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(932, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 20)
        Me.Label4.TabIndex = 18776
        Me.Label4.Text = "CLARITY"
        '
        'CB_S_Clarity
        '
        Me.CB_S_Clarity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Clarity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Clarity.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Clarity.FormattingEnabled = True
        Me.CB_S_Clarity.Items.AddRange(New Object() {"LC", "VVS1", "VVS2", "VS1", "VS2", "SI1", "SI2", "SI3", "P1", "P2", "P3", "I1", "I2", "I3", "FL", "IF", "Other"})
        Me.CB_S_Clarity.Location = New System.Drawing.Point(933, 23)
        Me.CB_S_Clarity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Clarity.Name = "CB_S_Clarity"
        Me.CB_S_Clarity.Size = New System.Drawing.Size(241, 28)
        Me.CB_S_Clarity.TabIndex = 18775
        '
        'CB_S_Collection
        '
        Me.CB_S_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Collection.FormattingEnabled = True
        Me.CB_S_Collection.Location = New System.Drawing.Point(931, 78)
        Me.CB_S_Collection.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Collection.Name = "CB_S_Collection"
        Me.CB_S_Collection.Size = New System.Drawing.Size(245, 28)
        Me.CB_S_Collection.TabIndex = 18774
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(931, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 20)
        Me.Label8.TabIndex = 18773
        Me.Label8.Text = "COLLECTION"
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
        Me.Button2.Location = New System.Drawing.Point(1193, 891)
        Me.Button2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(149, 54)
        Me.Button2.TabIndex = 18861
        Me.Button2.Text = "CHANGE SUPPLIER"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'P_Add_Deduct
        '
        Me.P_Add_Deduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Add_Deduct.Controls.Add(Me.T_Modified_Carat_Weight)
        Me.P_Add_Deduct.Controls.Add(Me.Label21)
        Me.P_Add_Deduct.Controls.Add(Me.B_Deduct_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.B_Add_QTY)
        Me.P_Add_Deduct.Controls.Add(Me.T_Modified_Stones_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.Label31)
        Me.P_Add_Deduct.Location = New System.Drawing.Point(11, 891)
        Me.P_Add_Deduct.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Add_Deduct.Name = "P_Add_Deduct"
        Me.P_Add_Deduct.Size = New System.Drawing.Size(837, 78)
        Me.P_Add_Deduct.TabIndex = 18862
        '
        'T_Modified_Carat_Weight
        '
        Me.T_Modified_Carat_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Carat_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Carat_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Carat_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Carat_Weight.Location = New System.Drawing.Point(244, 34)
        Me.T_Modified_Carat_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Modified_Carat_Weight.Name = "T_Modified_Carat_Weight"
        Me.T_Modified_Carat_Weight.Size = New System.Drawing.Size(255, 26)
        Me.T_Modified_Carat_Weight.TabIndex = 18690
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(240, 10)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(218, 20)
        Me.Label21.TabIndex = 18689
        Me.Label21.Text = "MODIFIED WEIGHT CT / G"
        '
        'B_Deduct_Qty
        '
        Me.B_Deduct_Qty.BackColor = System.Drawing.Color.Gray
        Me.B_Deduct_Qty.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Deduct_Qty.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.FlatAppearance.BorderSize = 0
        Me.B_Deduct_Qty.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Deduct_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Deduct_Qty.ForeColor = System.Drawing.Color.White
        Me.B_Deduct_Qty.Location = New System.Drawing.Point(704, 11)
        Me.B_Deduct_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Deduct_Qty.Name = "B_Deduct_Qty"
        Me.B_Deduct_Qty.Size = New System.Drawing.Size(120, 50)
        Me.B_Deduct_Qty.TabIndex = 18688
        Me.B_Deduct_Qty.Text = "DEDUCT"
        Me.B_Deduct_Qty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Deduct_Qty.UseCompatibleTextRendering = True
        Me.B_Deduct_Qty.UseVisualStyleBackColor = True
        '
        'B_Add_QTY
        '
        Me.B_Add_QTY.BackColor = System.Drawing.Color.Gray
        Me.B_Add_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add_QTY.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Add_QTY.FlatAppearance.BorderSize = 0
        Me.B_Add_QTY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Add_QTY.ForeColor = System.Drawing.Color.White
        Me.B_Add_QTY.Location = New System.Drawing.Point(539, 14)
        Me.B_Add_QTY.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Add_QTY.Name = "B_Add_QTY"
        Me.B_Add_QTY.Size = New System.Drawing.Size(116, 50)
        Me.B_Add_QTY.TabIndex = 18686
        Me.B_Add_QTY.Text = "ADD"
        Me.B_Add_QTY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add_QTY.UseCompatibleTextRendering = True
        Me.B_Add_QTY.UseVisualStyleBackColor = True
        '
        'T_Modified_Stones_Qty
        '
        Me.T_Modified_Stones_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Stones_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Stones_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Stones_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Stones_Qty.Location = New System.Drawing.Point(5, 34)
        Me.T_Modified_Stones_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Modified_Stones_Qty.Name = "T_Modified_Stones_Qty"
        Me.T_Modified_Stones_Qty.Size = New System.Drawing.Size(185, 26)
        Me.T_Modified_Stones_Qty.TabIndex = 18687
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(0, 11)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(191, 20)
        Me.Label31.TabIndex = 18686
        Me.Label31.Text = "MODIFIED STONE QTY"
        '
        'T_REMARKS
        '
        Me.T_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_REMARKS.ForeColor = System.Drawing.Color.Black
        Me.T_REMARKS.Location = New System.Drawing.Point(859, 905)
        Me.T_REMARKS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_REMARKS.Multiline = True
        Me.T_REMARKS.Name = "T_REMARKS"
        Me.T_REMARKS.Size = New System.Drawing.Size(317, 64)
        Me.T_REMARKS.TabIndex = 18863
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(859, 882)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(91, 20)
        Me.Label32.TabIndex = 18864
        Me.Label32.Text = "REMARKS"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(13, 975)
        Me.Button3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(187, 50)
        Me.Button3.TabIndex = 18691
        Me.Button3.Text = "GET LATEST RAP NET PRICE"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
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
        Me.Button4.Location = New System.Drawing.Point(1357, 891)
        Me.Button4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(181, 54)
        Me.Button4.TabIndex = 18865
        Me.Button4.Text = "PRINT ALL DATA IN THE GRID"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'T_S_Certificate_Number
        '
        Me.T_S_Certificate_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Certificate_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Certificate_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_Certificate_Number.ForeColor = System.Drawing.Color.Black
        Me.T_S_Certificate_Number.Location = New System.Drawing.Point(1201, 25)
        Me.T_S_Certificate_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Certificate_Number.Name = "T_S_Certificate_Number"
        Me.T_S_Certificate_Number.Size = New System.Drawing.Size(230, 26)
        Me.T_S_Certificate_Number.TabIndex = 18866
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(1197, 2)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(163, 20)
        Me.Label37.TabIndex = 18867
        Me.Label37.Text = "CERTIFICATE REF#"
        '
        'CB_S_Origin
        '
        Me.CB_S_Origin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Origin.FormattingEnabled = True
        Me.CB_S_Origin.Location = New System.Drawing.Point(1197, 79)
        Me.CB_S_Origin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Origin.Name = "CB_S_Origin"
        Me.CB_S_Origin.Size = New System.Drawing.Size(233, 28)
        Me.CB_S_Origin.TabIndex = 18869
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(1197, 57)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 20)
        Me.Label38.TabIndex = 18868
        Me.Label38.Text = "Origin"
        '
        'CB_S_Stone_Treatment
        '
        Me.CB_S_Stone_Treatment.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Stone_Treatment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Stone_Treatment.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Stone_Treatment.FormattingEnabled = True
        Me.CB_S_Stone_Treatment.Location = New System.Drawing.Point(1452, 23)
        Me.CB_S_Stone_Treatment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_S_Stone_Treatment.Name = "CB_S_Stone_Treatment"
        Me.CB_S_Stone_Treatment.Size = New System.Drawing.Size(212, 28)
        Me.CB_S_Stone_Treatment.TabIndex = 18871
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(1452, 1)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(133, 20)
        Me.Label39.TabIndex = 18870
        Me.Label39.Text = "Stone Treatment"
        '
        'Frm_Operations_Inventory_Maintenance_Gems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 922)
        Me.Controls.Add(Me.CB_S_Stone_Treatment)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.CB_S_Origin)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.T_S_Certificate_Number)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.T_REMARKS)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.P_Add_Deduct)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB_S_Clarity)
        Me.Controls.Add(Me.CB_S_Collection)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.P_Scroll)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.L_S_Warehouse)
        Me.Controls.Add(Me.CB_S_Warehouse)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_S_Description)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_S_Ref_Number)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.Name = "Frm_Operations_Inventory_Maintenance_Gems"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Inventory Maintenance Gems"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PB_Shape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Diamond_Main_Certificate.ResumeLayout(False)
        Me.P_Diamond_Main_Certificate.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Scroll.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.P_Add_Deduct.ResumeLayout(False)
        Me.P_Add_Deduct.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
