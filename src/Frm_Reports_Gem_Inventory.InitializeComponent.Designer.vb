Partial Class Frm_Reports_Gem_Inventory
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.B2 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_Show_Images = New System.Windows.Forms.CheckBox()
        Me.CB_Certificate = New System.Windows.Forms.CheckBox()
        Me.B1 = New System.Windows.Forms.Button()
        Me.T_Total_Carats = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Total_Stones_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Clarity = New System.Windows.Forms.ComboBox()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.T_Total_Estimate_Selling = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Inventory_Items_Stones = New System.Windows.Forms.Button()
        Me.B_Produced_Items_Stones = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_CUT = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_STONE_NAME = New System.Windows.Forms.ComboBox()
        Me.T_Range_Max = New System.Windows.Forms.TextBox()
        Me.T_Range_Min = New System.Windows.Forms.TextBox()
        Me.RB_Carat_Between = New System.Windows.Forms.RadioButton()
        Me.B3 = New System.Windows.Forms.Button()
        Me.T_Total_Stones = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.B4 = New System.Windows.Forms.Button()
        Me.CB_Load_Filetered_Barcodes = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DG_Catalog_Barcodes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Barcode = New System.Windows.Forms.Button()
        Me.T_Catalog_Barcode = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.DG = New Zuby.ADGV.AdvancedDataGridView()
        Me.CB_Order_By = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.B5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Load_To_Export_Odoo = New System.Windows.Forms.Button()
        Me.B_Export_Report = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB_Stone_Treatment = New System.Windows.Forms.ComboBox()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(10, 10)
        Me.RB_QTY_Less_1.Size = New System.Drawing.Size(150, 24)
        Me.RB_QTY_Less_1.Name = "RB_QTY_Less_1"
        Me.RB_QTY_Less_1.Text = "<="
        '
        'B2
        '
        Me.B2.Location = New System.Drawing.Point(10, 10)
        Me.B2.Size = New System.Drawing.Size(150, 34)
        Me.B2.Name = "B2"
        Me.B2.Text = "B2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(10, 336)
        Me.GroupBox2.Size = New System.Drawing.Size(1118, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Controls.Add(Me.T_Range_Max)
        Me.GroupBox2.Controls.Add(Me.T_Range_Min)
        Me.GroupBox2.Controls.Add(Me.RB_Carat_Between)
        Me.GroupBox2.Text = "QUANTITY"
        '
        'T_NUM
        '
        Me.T_NUM.Location = New System.Drawing.Point(168, 10)
        Me.T_NUM.Size = New System.Drawing.Size(150, 24)
        Me.T_NUM.Name = "T_NUM"
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.Location = New System.Drawing.Point(326, 10)
        Me.RB_Qty_All.Size = New System.Drawing.Size(150, 24)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Text = "ALL"
        Me.RB_Qty_All.Checked = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(484, 10)
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(150, 24)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.Checked = True
        '
        'L_Warehouse
        '
        Me.L_Warehouse.Location = New System.Drawing.Point(168, 10)
        Me.L_Warehouse.Size = New System.Drawing.Size(150, 22)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Location = New System.Drawing.Point(326, 10)
        Me.CB_Warehouse.Size = New System.Drawing.Size(150, 24)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(484, 10)
        Me.Label8.Size = New System.Drawing.Size(150, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.Location = New System.Drawing.Point(642, 10)
        Me.CB_Supplier.Size = New System.Drawing.Size(150, 24)
        Me.CB_Supplier.Name = "CB_Supplier"
        '
        'T_Description
        '
        Me.T_Description.Location = New System.Drawing.Point(800, 10)
        Me.T_Description.Size = New System.Drawing.Size(150, 24)
        Me.T_Description.Name = "T_Description"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(958, 10)
        Me.Label6.Size = New System.Drawing.Size(150, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "DESCRIPTION"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 52)
        Me.Button2.Size = New System.Drawing.Size(150, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Export Barcodes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(10, 408)
        Me.GroupBox1.Size = New System.Drawing.Size(802, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Text = "ITEM ENTRY DATE"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 10)
        Me.Label4.Size = New System.Drawing.Size(150, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "FROM"
        '
        'CB_ALL_DATES
        '
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(168, 10)
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(150, 24)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Text = "ALL DATES"
        Me.CB_ALL_DATES.Checked = True
        '
        'DTP_From
        '
        Me.DTP_From.Location = New System.Drawing.Point(326, 10)
        Me.DTP_From.Size = New System.Drawing.Size(150, 24)
        Me.DTP_From.Name = "DTP_From"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(484, 10)
        Me.Label5.Size = New System.Drawing.Size(150, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.Location = New System.Drawing.Point(642, 10)
        Me.DTP_TO.Size = New System.Drawing.Size(150, 24)
        Me.DTP_TO.Name = "DTP_TO"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.Location = New System.Drawing.Point(10, 480)
        Me.DG_TEMP.Size = New System.Drawing.Size(600, 220)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'B_Close
        '
        Me.B_Close.Location = New System.Drawing.Point(168, 52)
        Me.B_Close.Size = New System.Drawing.Size(150, 34)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Text = "CLOSE"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(326, 52)
        Me.Label29.Size = New System.Drawing.Size(150, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.Location = New System.Drawing.Point(484, 52)
        Me.CB_S_Category.Size = New System.Drawing.Size(150, 24)
        Me.CB_S_Category.Name = "CB_S_Category"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(642, 52)
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(150, 24)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(800, 52)
        Me.Label23.Size = New System.Drawing.Size(150, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "BARCODE"
        '
        'CB_Show_Images
        '
        Me.CB_Show_Images.Location = New System.Drawing.Point(958, 52)
        Me.CB_Show_Images.Size = New System.Drawing.Size(150, 24)
        Me.CB_Show_Images.Name = "CB_Show_Images"
        Me.CB_Show_Images.Text = "SHOW IMAGES"
        '
        'CB_Certificate
        '
        Me.CB_Certificate.Location = New System.Drawing.Point(10, 94)
        Me.CB_Certificate.Size = New System.Drawing.Size(150, 24)
        Me.CB_Certificate.Name = "CB_Certificate"
        Me.CB_Certificate.Text = "WITH CERTIFICATE"
        '
        'B1
        '
        Me.B1.Location = New System.Drawing.Point(168, 94)
        Me.B1.Size = New System.Drawing.Size(150, 34)
        Me.B1.Name = "B1"
        Me.B1.Text = "B1"
        '
        'T_Total_Carats
        '
        Me.T_Total_Carats.Location = New System.Drawing.Point(326, 94)
        Me.T_Total_Carats.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Carats.Name = "T_Total_Carats"
        Me.T_Total_Carats.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(484, 94)
        Me.Label7.Size = New System.Drawing.Size(150, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "CARATS"
        '
        'T_Total_Stones_Cost_Price
        '
        Me.T_Total_Stones_Cost_Price.Location = New System.Drawing.Point(642, 94)
        Me.T_Total_Stones_Cost_Price.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Stones_Cost_Price.Name = "T_Total_Stones_Cost_Price"
        Me.T_Total_Stones_Cost_Price.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(800, 94)
        Me.Label2.Size = New System.Drawing.Size(150, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "STONES COST"
        '
        'CB_Collection
        '
        Me.CB_Collection.Location = New System.Drawing.Point(958, 94)
        Me.CB_Collection.Size = New System.Drawing.Size(150, 24)
        Me.CB_Collection.Name = "CB_Collection"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 136)
        Me.Label45.Size = New System.Drawing.Size(150, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "COLLECTION"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(168, 136)
        Me.Label18.Size = New System.Drawing.Size(150, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "TOTAL QTY"
        '
        'CB_Clarity
        '
        Me.CB_Clarity.Location = New System.Drawing.Point(326, 136)
        Me.CB_Clarity.Size = New System.Drawing.Size(150, 24)
        Me.CB_Clarity.Name = "CB_Clarity"
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(484, 136)
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.Checked = True
        '
        'T_Total_Estimate_Selling
        '
        Me.T_Total_Estimate_Selling.Location = New System.Drawing.Point(642, 136)
        Me.T_Total_Estimate_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Estimate_Selling.Name = "T_Total_Estimate_Selling"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(800, 136)
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "EQUIV SILVER (G)"
        '
        'B_Inventory_Items_Stones
        '
        Me.B_Inventory_Items_Stones.Location = New System.Drawing.Point(958, 136)
        Me.B_Inventory_Items_Stones.Size = New System.Drawing.Size(150, 34)
        Me.B_Inventory_Items_Stones.Name = "B_Inventory_Items_Stones"
        Me.B_Inventory_Items_Stones.Text = "Inventory Items Stones"
        '
        'B_Produced_Items_Stones
        '
        Me.B_Produced_Items_Stones.Location = New System.Drawing.Point(10, 178)
        Me.B_Produced_Items_Stones.Size = New System.Drawing.Size(150, 34)
        Me.B_Produced_Items_Stones.Name = "B_Produced_Items_Stones"
        Me.B_Produced_Items_Stones.Text = "Produced Items Stones"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 10)
        Me.Label3.Size = New System.Drawing.Size(150, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "OVERALL COST"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.Location = New System.Drawing.Point(168, 178)
        Me.CB_COLOR.Size = New System.Drawing.Size(150, 24)
        Me.CB_COLOR.Name = "CB_COLOR"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(326, 178)
        Me.Label9.Size = New System.Drawing.Size(150, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "EQUIV PLATINUM (G)"
        '
        'CB_CUT
        '
        Me.CB_CUT.Location = New System.Drawing.Point(484, 178)
        Me.CB_CUT.Size = New System.Drawing.Size(150, 24)
        Me.CB_CUT.Name = "CB_CUT"
        Me.CB_CUT.Items.AddRange(New Object() {"Rough", "Asscher", "Asshcer Sq.Emerald", "Baguette", "Briolette", "Bullets", "Calf", "Cushion (All)", "Cushion Brilliant", "Cushion Modified", "Emerald", "European Cut", "Fancy Cut", "Flanders", "Half Moon", "Heart", "Hexagonal", "Kite", "Lozenge", "Marquise", "Mixed", "Octagonal", "Old Miner", "Other", "Oval", "Pear", "Pentagonal", "Princess", "Radiant", "Rectangular", "Rose", "Round", "Round Brilliant", "Sheild", "Square", "Square Radiant", "Star", "Tapered Baguette", "Tapered Bullet", "Trapezoid", "Triangular", "Trilliant"})
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(168, 10)
        Me.Label10.Size = New System.Drawing.Size(150, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "MODEL"
        '
        'CB_STONE_NAME
        '
        Me.CB_STONE_NAME.Location = New System.Drawing.Point(642, 178)
        Me.CB_STONE_NAME.Size = New System.Drawing.Size(150, 24)
        Me.CB_STONE_NAME.Name = "CB_STONE_NAME"
        '
        'T_Range_Max
        '
        Me.T_Range_Max.Location = New System.Drawing.Point(642, 10)
        Me.T_Range_Max.Size = New System.Drawing.Size(150, 24)
        Me.T_Range_Max.Name = "T_Range_Max"
        '
        'T_Range_Min
        '
        Me.T_Range_Min.Location = New System.Drawing.Point(800, 10)
        Me.T_Range_Min.Size = New System.Drawing.Size(150, 24)
        Me.T_Range_Min.Name = "T_Range_Min"
        '
        'RB_Carat_Between
        '
        Me.RB_Carat_Between.Location = New System.Drawing.Point(958, 10)
        Me.RB_Carat_Between.Size = New System.Drawing.Size(150, 24)
        Me.RB_Carat_Between.Name = "RB_Carat_Between"
        Me.RB_Carat_Between.Text = "Carat Range"
        '
        'B3
        '
        Me.B3.Location = New System.Drawing.Point(800, 178)
        Me.B3.Size = New System.Drawing.Size(150, 34)
        Me.B3.Name = "B3"
        Me.B3.Text = "B3"
        '
        'T_Total_Stones
        '
        Me.T_Total_Stones.Location = New System.Drawing.Point(958, 178)
        Me.T_Total_Stones.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Stones.Name = "T_Total_Stones"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 220)
        Me.Label11.Size = New System.Drawing.Size(150, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "EQUIV 18K (G)"
        '
        'B4
        '
        Me.B4.Location = New System.Drawing.Point(168, 220)
        Me.B4.Size = New System.Drawing.Size(150, 34)
        Me.B4.Name = "B4"
        Me.B4.Text = "B4"
        '
        'CB_Load_Filetered_Barcodes
        '
        Me.CB_Load_Filetered_Barcodes.Location = New System.Drawing.Point(326, 220)
        Me.CB_Load_Filetered_Barcodes.Size = New System.Drawing.Size(150, 24)
        Me.CB_Load_Filetered_Barcodes.Name = "CB_Load_Filetered_Barcodes"
        Me.CB_Load_Filetered_Barcodes.Text = "Load Filtered Barcodes Below"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(10, 708)
        Me.Panel3.Size = New System.Drawing.Size(802, 302)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.DG_Catalog_Barcodes)
        Me.Panel3.Controls.Add(Me.BP_Add_Multiple_Barcode)
        Me.Panel3.Controls.Add(Me.T_Catalog_Barcode)
        Me.Panel3.Controls.Add(Me.Label24)
        '
        'DG_Catalog_Barcodes
        '
        Me.DG_Catalog_Barcodes.Location = New System.Drawing.Point(10, 52)
        Me.DG_Catalog_Barcodes.Size = New System.Drawing.Size(600, 220)
        Me.DG_Catalog_Barcodes.Name = "DG_Catalog_Barcodes"
        Me.DG_Catalog_Barcodes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2, Me.Barcode})
        Me.DG_Catalog_Barcodes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Catalog_Barcodes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'BP_Add_Multiple_Barcode
        '
        Me.BP_Add_Multiple_Barcode.Location = New System.Drawing.Point(326, 10)
        Me.BP_Add_Multiple_Barcode.Size = New System.Drawing.Size(150, 34)
        Me.BP_Add_Multiple_Barcode.Name = "BP_Add_Multiple_Barcode"
        Me.BP_Add_Multiple_Barcode.Text = "Add Multiple Barcode"
        '
        'T_Catalog_Barcode
        '
        Me.T_Catalog_Barcode.Location = New System.Drawing.Point(484, 10)
        Me.T_Catalog_Barcode.Size = New System.Drawing.Size(150, 24)
        Me.T_Catalog_Barcode.Name = "T_Catalog_Barcode"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(642, 10)
        Me.Label24.Size = New System.Drawing.Size(150, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "SUPPLIER"
        '
        'DG
        '
        Me.DG.Location = New System.Drawing.Point(10, 1018)
        Me.DG.Size = New System.Drawing.Size(600, 220)
        Me.DG.Name = "DG"
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.ReadOnly = True
        '
        'CB_Order_By
        '
        Me.CB_Order_By.Location = New System.Drawing.Point(484, 220)
        Me.CB_Order_By.Size = New System.Drawing.Size(150, 24)
        Me.CB_Order_By.Name = "CB_Order_By"
        Me.CB_Order_By.Items.AddRange(New Object() {"Order by Cut, Carat asc", "Order by Entry_Date asc", "Order by Entry_Date desc", "Order by Barcode asc", "Order by Stone_Type asc", "Order by Round,Cut,Carat,Color,Clarity asc", "Order by Round,Cut,Carat,Color,Clarity desc"})
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(642, 220)
        Me.Label12.Size = New System.Drawing.Size(150, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "LABOR COST"
        '
        'B5
        '
        Me.B5.Location = New System.Drawing.Point(800, 220)
        Me.B5.Size = New System.Drawing.Size(150, 34)
        Me.B5.Name = "B5"
        Me.B5.Text = "B5"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(958, 220)
        Me.Button1.Size = New System.Drawing.Size(150, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "LOAD OTHER STOCK"
        '
        'CB_Group
        '
        Me.CB_Group.Location = New System.Drawing.Point(10, 262)
        Me.CB_Group.Size = New System.Drawing.Size(150, 24)
        Me.CB_Group.Name = "CB_Group"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(168, 262)
        Me.Label25.Size = New System.Drawing.Size(150, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Item Group"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(326, 262)
        Me.Button3.Size = New System.Drawing.Size(150, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "LOAD COUNT PER CATEGORY"
        '
        'B_Load_To_Export_Odoo
        '
        Me.B_Load_To_Export_Odoo.Location = New System.Drawing.Point(484, 262)
        Me.B_Load_To_Export_Odoo.Size = New System.Drawing.Size(150, 34)
        Me.B_Load_To_Export_Odoo.Name = "B_Load_To_Export_Odoo"
        Me.B_Load_To_Export_Odoo.Text = "Load To Export Odoo"
        '
        'B_Export_Report
        '
        Me.B_Export_Report.Location = New System.Drawing.Point(642, 262)
        Me.B_Export_Report.Size = New System.Drawing.Size(150, 34)
        Me.B_Export_Report.Name = "B_Export_Report"
        Me.B_Export_Report.Text = "Export Report"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(800, 262)
        Me.Label13.Size = New System.Drawing.Size(150, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "TOTAL ESTIMATE SELLING"
        '
        'CB_Origin
        '
        Me.CB_Origin.Location = New System.Drawing.Point(958, 262)
        Me.CB_Origin.Size = New System.Drawing.Size(150, 24)
        Me.CB_Origin.Name = "CB_Origin"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 304)
        Me.Label14.Size = New System.Drawing.Size(150, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "TOTALS"
        '
        'CB_Stone_Treatment
        '
        Me.CB_Stone_Treatment.Location = New System.Drawing.Point(168, 304)
        Me.CB_Stone_Treatment.Size = New System.Drawing.Size(150, 24)
        Me.CB_Stone_Treatment.Name = "CB_Stone_Treatment"
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.HeaderText = "Delete"
        Me.DataGridViewButtonColumn2.Text = "SELECT"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        '
        'Barcode
        '
        Me.Barcode.Name = "Barcode"
        Me.Barcode.HeaderText = "Barcode"
        '
        'Frm_Reports_Gem_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1138, 800)
        Me.Controls.Add(Me.B2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CB_Show_Images)
        Me.Controls.Add(Me.CB_Certificate)
        Me.Controls.Add(Me.B1)
        Me.Controls.Add(Me.T_Total_Carats)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Total_Stones_Cost_Price)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CB_Clarity)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.T_Total_Estimate_Selling)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.B_Inventory_Items_Stones)
        Me.Controls.Add(Me.B_Produced_Items_Stones)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_CUT)
        Me.Controls.Add(Me.CB_STONE_NAME)
        Me.Controls.Add(Me.B3)
        Me.Controls.Add(Me.T_Total_Stones)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.B4)
        Me.Controls.Add(Me.CB_Load_Filetered_Barcodes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.CB_Order_By)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.B5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Load_To_Export_Odoo)
        Me.Controls.Add(Me.B_Export_Report)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CB_Origin)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CB_Stone_Treatment)
        Me.Name = "Frm_Reports_Gem_Inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Gem Inventory"
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
