Partial Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Production))
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_S_Barcode = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.B_Cancel_Crop = New System.Windows.Forms.Button()
        Me.B_CROP = New System.Windows.Forms.Button()
        Me.B_Save_Crop = New System.Windows.Forms.Button()
        Me.CB_Label2 = New System.Windows.Forms.CheckBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.CB_LOCATION = New System.Windows.Forms.ComboBox()
        Me.P_Valuation = New System.Windows.Forms.Panel()
        Me.L_Total_Stones = New System.Windows.Forms.Label()
        Me.L_Stones_Selling = New System.Windows.Forms.Label()
        Me.L_Total_Carats = New System.Windows.Forms.Label()
        Me.T_Appraisal_Remarks = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.T_Appraisal_Details = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.L_LOSS_PROD_A = New System.Windows.Forms.Label()
        Me.T_LOSS_PROD_A = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.PB_Gallery2 = New System.Windows.Forms.PictureBox()
        Me.BP_Upload_Image2 = New System.Windows.Forms.Button()
        Me.BP_Capture_Image2 = New System.Windows.Forms.Button()
        Me.P_Normal = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.P_Other_Details = New System.Windows.Forms.Panel()
        Me.T_P_Polish = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_P_Other7 = New System.Windows.Forms.TextBox()
        Me.T_P_Other2 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.L_O7 = New System.Windows.Forms.Label()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.L_O2 = New System.Windows.Forms.Label()
        Me.T_P_Other6 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.L_O6 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_P_Settings = New System.Windows.Forms.TextBox()
        Me.T_P_Other5 = New System.Windows.Forms.TextBox()
        Me.L_O1 = New System.Windows.Forms.Label()
        Me.L_O5 = New System.Windows.Forms.Label()
        Me.T_P_Other1 = New System.Windows.Forms.TextBox()
        Me.T_P_Other3 = New System.Windows.Forms.TextBox()
        Me.L_O3 = New System.Windows.Forms.Label()
        Me.T_P_Other4 = New System.Windows.Forms.TextBox()
        Me.L_O4 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.P_Weight_Details = New System.Windows.Forms.Panel()
        Me.L_Tagged_Weight_Gold2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Loss = New System.Windows.Forms.TextBox()
        Me.T_Tagged_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.L_Loss2 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Loss2 = New System.Windows.Forms.TextBox()
        Me.T_Tagged_Weight_Gold2 = New System.Windows.Forms.TextBox()
        Me.T_Default_Discount = New System.Windows.Forms.TextBox()
        Me.L_Default_Discount = New System.Windows.Forms.Label()
        Me.T_Cost_Raw_Material = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.L_Weight_Gold2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold2 = New System.Windows.Forms.TextBox()
        Me.P_STONES = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.T_Dimensions1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.T_Dimensions2 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.T_Dimensions3 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CB_Prefix1 = New System.Windows.Forms.ComboBox()
        Me.T_CS_Carat = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.T_CS_Stone_Count = New System.Windows.Forms.TextBox()
        Me.T_MD_Carat = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.T_OD_Carat = New System.Windows.Forms.ComboBox()
        Me.T_OD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_MD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_CS_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_MD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Prefix2 = New System.Windows.Forms.ComboBox()
        Me.T_OD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CB_Prefix3 = New System.Windows.Forms.ComboBox()
        Me.T_CS_Specs = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_OD_Specs = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_MD_Specs = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.L_Stock_Type2 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type2 = New System.Windows.Forms.ComboBox()
        Me.CB_Card = New System.Windows.Forms.CheckBox()
        Me.CB_Supplier_Adjustment = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_Price_On_Label = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_Weight = New System.Windows.Forms.CheckBox()
        Me.L_Total_Selling = New System.Windows.Forms.Label()
        Me.L_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.Label()
        Me.T_WEIGHT_BEFORE_LOSS_A = New System.Windows.Forms.TextBox()
        Me.BP_Shopify_Add_Multiple_Variants = New System.Windows.Forms.Button()
        Me.CB_Update_All_Warehouses = New System.Windows.Forms.CheckBox()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.P_Diamond_PO_Virtual_Cost = New System.Windows.Forms.Panel()
        Me.T_Virtual_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Virtual_Cost_Price_Increase = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_Update_Image = New System.Windows.Forms.Button()
        Me.L_WS_SELLING = New System.Windows.Forms.Label()
        Me.B_Print_All_Data_In_Grid = New System.Windows.Forms.Button()
        Me.P_Production = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Line6 = New System.Windows.Forms.TextBox()
        Me.T_Line5 = New System.Windows.Forms.TextBox()
        Me.T_Line4 = New System.Windows.Forms.TextBox()
        Me.T_Line3 = New System.Windows.Forms.TextBox()
        Me.T_Line2 = New System.Windows.Forms.TextBox()
        Me.T_Line1 = New System.Windows.Forms.TextBox()
        Me.L_WS_Margin = New System.Windows.Forms.Label()
        Me.T_P_Margin_Profit_WS = New System.Windows.Forms.TextBox()
        Me.T_P_Selling_Price_WS = New System.Windows.Forms.TextBox()
        Me.CB_Skip = New System.Windows.Forms.CheckBox()
        Me.B_Print_Appraisal = New System.Windows.Forms.Button()
        Me.B_History = New System.Windows.Forms.Button()
        Me.T_COST_MARGING_PERCENTAGE_INCREASE = New System.Windows.Forms.TextBox()
        Me.L_Margin_Increase = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.T_Variant_ID = New System.Windows.Forms.TextBox()
        Me.L_Shopify_V_ID = New System.Windows.Forms.Label()
        Me.T_Product_ID = New System.Windows.Forms.TextBox()
        Me.L_Shopify_P_ID = New System.Windows.Forms.Label()
        Me.PB_Shopify = New System.Windows.Forms.PictureBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_P_Overall_Selling = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.PB_QR_CODE = New System.Windows.Forms.PictureBox()
        Me.CB_Show_In_Catalog = New System.Windows.Forms.CheckBox()
        Me.T_External_URL = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.B_View_Details = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.B_Print_Old_Tags = New System.Windows.Forms.Button()
        Me.T_Size = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.P_Add_Deduct = New System.Windows.Forms.Panel()
        Me.B_Gold_Details = New System.Windows.Forms.Button()
        Me.B_Stone_Details = New System.Windows.Forms.Button()
        Me.B_Deduct_Qty = New System.Windows.Forms.Button()
        Me.B_Add_QTY = New System.Windows.Forms.Button()
        Me.T_Modified_Qty = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.B_Revoke = New System.Windows.Forms.Button()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.L_MarginProfit = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.T_P_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.BP_Print_Barcode = New System.Windows.Forms.Button()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Total_Weight = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.L_Supplier = New System.Windows.Forms.Label()
        Me.L_Active_Date = New System.Windows.Forms.Label()
        Me.P_Scroll = New System.Windows.Forms.Panel()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse_Search = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Search = New System.Windows.Forms.ComboBox()
        Me.CB_S_Collection = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.T_S_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_EXCHANGE_RATE = New System.Windows.Forms.Label()
        Me.T_EXCHANGE_RATE = New System.Windows.Forms.TextBox()
        Me.T_Gold_Ounce = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.T_S_Remarks = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.T_S_SIZE = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.T_S_PRODUCT_ID = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.T_S_VARIANT_ID = New System.Windows.Forms.TextBox()
        Me.CB_Load_Filetered_Barcodes = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.L_Search_By_Stone = New System.Windows.Forms.Label()
        Me.T_Filter_External = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.DG_Catalog_Barcodes = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Barcode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.External = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BP_Add_Multiple_Barcode = New System.Windows.Forms.Button()
        Me.T_Filter_Barcode = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.CB_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.B_PRINT_ITEM_DETAILS = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.T_Parcel = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CB_Inventory_Type = New System.Windows.Forms.ComboBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.T_Diamond_Weight_From = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.T_Non_Diamond_Weight_From = New System.Windows.Forms.TextBox()
        Me.T_Diamond_Weight_To = New System.Windows.Forms.TextBox()
        Me.T_Non_Diamond_Weight_To = New System.Windows.Forms.TextBox()
        Me.CB_Other3 = New System.Windows.Forms.ComboBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.P_Valuation.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Normal.SuspendLayout()
        Me.P_Other_Details.SuspendLayout()
        Me.P_Weight_Details.SuspendLayout()
        Me.P_STONES.SuspendLayout()
        Me.P_Diamond_PO_Virtual_Cost.SuspendLayout()
        Me.P_Production.SuspendLayout()
        CType(Me.PB_Shopify, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Add_Deduct.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Scroll.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DG_Catalog_Barcodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle9
        Me.DG.Location = New System.Drawing.Point(9, 146)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1332, 143)
        Me.DG.TabIndex = 1993
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 125
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(440, 23)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(175, 22)
        Me.T_S_Description.TabIndex = 1992
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(313, 4)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 1989
        Me.Label3.Text = "BARCODE"
        '
        'T_S_Barcode
        '
        Me.T_S_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_S_Barcode.Location = New System.Drawing.Point(313, 23)
        Me.T_S_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Barcode.Name = "T_S_Barcode"
        Me.T_S_Barcode.Size = New System.Drawing.Size(119, 22)
        Me.T_S_Barcode.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(440, 52)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 17)
        Me.Label12.TabIndex = 1991
        Me.Label12.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(440, 72)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(174, 24)
        Me.CB_S_Category.TabIndex = 1990
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.CB_Other3)
        Me.Panel1.Controls.Add(Me.T_Other4)
        Me.Panel1.Controls.Add(Me.L_Other4)
        Me.Panel1.Controls.Add(Me.L_Other3)
        Me.Panel1.Controls.Add(Me.CB_Other2)
        Me.Panel1.Controls.Add(Me.L_Other2)
        Me.Panel1.Controls.Add(Me.CB_Other1)
        Me.Panel1.Controls.Add(Me.L_Other1)
        Me.Panel1.Controls.Add(Me.B_Cancel_Crop)
        Me.Panel1.Controls.Add(Me.B_CROP)
        Me.Panel1.Controls.Add(Me.B_Save_Crop)
        Me.Panel1.Controls.Add(Me.CB_Label2)
        Me.Panel1.Controls.Add(Me.CB_Group)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Controls.Add(Me.CB_Brand)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.CB_Origin)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.CB_LOCATION)
        Me.Panel1.Controls.Add(Me.P_Valuation)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.L_LOSS_PROD_A)
        Me.Panel1.Controls.Add(Me.T_LOSS_PROD_A)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.P_Normal)
        Me.Panel1.Controls.Add(Me.CB_Card)
        Me.Panel1.Controls.Add(Me.CB_Supplier_Adjustment)
        Me.Panel1.Controls.Add(Me.CB_Hide_Price_On_Label)
        Me.Panel1.Controls.Add(Me.CB_Hide_Weight)
        Me.Panel1.Controls.Add(Me.L_Total_Selling)
        Me.Panel1.Controls.Add(Me.L_WEIGHT_BEFORE_LOSS)
        Me.Panel1.Controls.Add(Me.T_WEIGHT_BEFORE_LOSS_A)
        Me.Panel1.Controls.Add(Me.BP_Shopify_Add_Multiple_Variants)
        Me.Panel1.Controls.Add(Me.CB_Update_All_Warehouses)
        Me.Panel1.Controls.Add(Me.T_Qty_Print)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.P_Diamond_PO_Virtual_Cost)
        Me.Panel1.Controls.Add(Me.B_Update_Image)
        Me.Panel1.Controls.Add(Me.L_WS_SELLING)
        Me.Panel1.Controls.Add(Me.B_Print_All_Data_In_Grid)
        Me.Panel1.Controls.Add(Me.P_Production)
        Me.Panel1.Controls.Add(Me.L_WS_Margin)
        Me.Panel1.Controls.Add(Me.T_P_Margin_Profit_WS)
        Me.Panel1.Controls.Add(Me.T_P_Selling_Price_WS)
        Me.Panel1.Controls.Add(Me.CB_Skip)
        Me.Panel1.Controls.Add(Me.B_Print_Appraisal)
        Me.Panel1.Controls.Add(Me.B_History)
        Me.Panel1.Controls.Add(Me.T_COST_MARGING_PERCENTAGE_INCREASE)
        Me.Panel1.Controls.Add(Me.L_Margin_Increase)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.T_P_TOTAL_COST_BEFORE_UPLIFT)
        Me.Panel1.Controls.Add(Me.Label57)
        Me.Panel1.Controls.Add(Me.Label52)
        Me.Panel1.Controls.Add(Me.CB_COLOR)
        Me.Panel1.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Panel1.Controls.Add(Me.T_Variant_ID)
        Me.Panel1.Controls.Add(Me.L_Shopify_V_ID)
        Me.Panel1.Controls.Add(Me.T_Product_ID)
        Me.Panel1.Controls.Add(Me.L_Shopify_P_ID)
        Me.Panel1.Controls.Add(Me.PB_Shopify)
        Me.Panel1.Controls.Add(Me.CB_Collection)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.T_P_Overall_Selling)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.PB_QR_CODE)
        Me.Panel1.Controls.Add(Me.CB_Show_In_Catalog)
        Me.Panel1.Controls.Add(Me.T_External_URL)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.T_External_Ref_Number)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.B_View_Details)
        Me.Panel1.Controls.Add(Me.B_Update)
        Me.Panel1.Controls.Add(Me.B_Delete)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.B_Print_Old_Tags)
        Me.Panel1.Controls.Add(Me.T_Size)
        Me.Panel1.Controls.Add(Me.L_Warehouse)
        Me.Panel1.Controls.Add(Me.CB_Warehouse)
        Me.Panel1.Controls.Add(Me.T_Remarks)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.P_Add_Deduct)
        Me.Panel1.Controls.Add(Me.B_Revoke)
        Me.Panel1.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.Panel1.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.Panel1.Controls.Add(Me.PB_Gallery1)
        Me.Panel1.Controls.Add(Me.BP_Capture_Image)
        Me.Panel1.Controls.Add(Me.BP_Upload_Image)
        Me.Panel1.Controls.Add(Me.Label47)
        Me.Panel1.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel1.Controls.Add(Me.T_P_Margin_Profit)
        Me.Panel1.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel1.Controls.Add(Me.L_MarginProfit)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.T_P_Selling_Price)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.BP_Print_Barcode)
        Me.Panel1.Controls.Add(Me.T_QTY)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.DG_Temp)
        Me.Panel1.Controls.Add(Me.T_Barcode)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.T_Description)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(4, 296)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(2093, 469)
        Me.Panel1.TabIndex = 1995
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(1537, 436)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(150, 22)
        Me.T_Other4.TabIndex = 77857
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(1537, 418)
        Me.L_Other4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(52, 17)
        Me.L_Other4.TabIndex = 77858
        Me.L_Other4.Text = "Other4"
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(1536, 370)
        Me.L_Other3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(52, 17)
        Me.L_Other3.TabIndex = 77856
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(1537, 338)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(149, 24)
        Me.CB_Other2.TabIndex = 77853
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(1536, 319)
        Me.L_Other2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(52, 17)
        Me.L_Other2.TabIndex = 77854
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(1536, 285)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other1.TabIndex = 77851
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(1536, 266)
        Me.L_Other1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(52, 17)
        Me.L_Other1.TabIndex = 77852
        Me.L_Other1.Text = "Other1"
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
        Me.B_Cancel_Crop.Location = New System.Drawing.Point(1306, 141)
        Me.B_Cancel_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Cancel_Crop.Name = "B_Cancel_Crop"
        Me.B_Cancel_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Cancel_Crop.TabIndex = 77850
        Me.B_Cancel_Crop.Text = "Cancel"
        Me.B_Cancel_Crop.UseVisualStyleBackColor = False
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
        Me.B_CROP.Location = New System.Drawing.Point(1173, 142)
        Me.B_CROP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_CROP.Name = "B_CROP"
        Me.B_CROP.Size = New System.Drawing.Size(58, 34)
        Me.B_CROP.TabIndex = 77849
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
        Me.B_Save_Crop.Location = New System.Drawing.Point(1240, 141)
        Me.B_Save_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Save_Crop.Name = "B_Save_Crop"
        Me.B_Save_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Save_Crop.TabIndex = 77848
        Me.B_Save_Crop.Text = "Save"
        Me.B_Save_Crop.UseVisualStyleBackColor = False
        '
        'CB_Label2
        '
        Me.CB_Label2.BackColor = System.Drawing.Color.Gray
        Me.CB_Label2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Label2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Label2.ForeColor = System.Drawing.Color.White
        Me.CB_Label2.Location = New System.Drawing.Point(1360, 48)
        Me.CB_Label2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Label2.Name = "CB_Label2"
        Me.CB_Label2.Size = New System.Drawing.Size(152, 21)
        Me.CB_Label2.TabIndex = 77840
        Me.CB_Label2.Text = "Label Template 2"
        Me.CB_Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Label2.UseVisualStyleBackColor = True
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(1036, 314)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(123, 24)
        Me.CB_Group.TabIndex = 77838
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label76.Location = New System.Drawing.Point(1036, 295)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(59, 14)
        Me.Label76.TabIndex = 77839
        Me.Label76.Text = "Item Group"
        '
        'CB_Brand
        '
        Me.CB_Brand.BackColor = System.Drawing.Color.White
        Me.CB_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Brand.ForeColor = System.Drawing.Color.Black
        Me.CB_Brand.FormattingEnabled = True
        Me.CB_Brand.Location = New System.Drawing.Point(1036, 254)
        Me.CB_Brand.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Brand.Name = "CB_Brand"
        Me.CB_Brand.Size = New System.Drawing.Size(123, 24)
        Me.CB_Brand.TabIndex = 77836
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(1036, 235)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(46, 17)
        Me.Label73.TabIndex = 77837
        Me.Label73.Text = "Brand"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(1038, 207)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(121, 24)
        Me.CB_Origin.TabIndex = 77834
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(1037, 188)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(56, 17)
        Me.Label70.TabIndex = 77835
        Me.Label70.Text = "ORIGIN"
        '
        'CB_LOCATION
        '
        Me.CB_LOCATION.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_LOCATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_LOCATION.ForeColor = System.Drawing.Color.Black
        Me.CB_LOCATION.FormattingEnabled = True
        Me.CB_LOCATION.Location = New System.Drawing.Point(1038, 163)
        Me.CB_LOCATION.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_LOCATION.Name = "CB_LOCATION"
        Me.CB_LOCATION.Size = New System.Drawing.Size(121, 24)
        Me.CB_LOCATION.TabIndex = 77832
        '
        'P_Valuation
        '
        Me.P_Valuation.Controls.Add(Me.L_Total_Stones)
        Me.P_Valuation.Controls.Add(Me.L_Stones_Selling)
        Me.P_Valuation.Controls.Add(Me.L_Total_Carats)
        Me.P_Valuation.Controls.Add(Me.T_Appraisal_Remarks)
        Me.P_Valuation.Controls.Add(Me.Label63)
        Me.P_Valuation.Controls.Add(Me.T_Appraisal_Details)
        Me.P_Valuation.Controls.Add(Me.Label64)
        Me.P_Valuation.Location = New System.Drawing.Point(1726, 13)
        Me.P_Valuation.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Valuation.Name = "P_Valuation"
        Me.P_Valuation.Size = New System.Drawing.Size(332, 269)
        Me.P_Valuation.TabIndex = 18782
        Me.P_Valuation.Visible = False
        '
        'L_Total_Stones
        '
        Me.L_Total_Stones.AutoSize = True
        Me.L_Total_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Stones.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Stones.Location = New System.Drawing.Point(188, 211)
        Me.L_Total_Stones.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Stones.Name = "L_Total_Stones"
        Me.L_Total_Stones.Size = New System.Drawing.Size(115, 17)
        Me.L_Total_Stones.TabIndex = 18867
        Me.L_Total_Stones.Text = "TOTAL STONES"
        '
        'L_Stones_Selling
        '
        Me.L_Stones_Selling.AutoSize = True
        Me.L_Stones_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Stones_Selling.ForeColor = System.Drawing.Color.Black
        Me.L_Stones_Selling.Location = New System.Drawing.Point(7, 240)
        Me.L_Stones_Selling.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Stones_Selling.Name = "L_Stones_Selling"
        Me.L_Stones_Selling.Size = New System.Drawing.Size(127, 17)
        Me.L_Stones_Selling.TabIndex = 18868
        Me.L_Stones_Selling.Text = "STONES SELLING"
        '
        'L_Total_Carats
        '
        Me.L_Total_Carats.AutoSize = True
        Me.L_Total_Carats.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Carats.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Carats.Location = New System.Drawing.Point(10, 211)
        Me.L_Total_Carats.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Carats.Name = "L_Total_Carats"
        Me.L_Total_Carats.Size = New System.Drawing.Size(113, 17)
        Me.L_Total_Carats.TabIndex = 18865
        Me.L_Total_Carats.Text = "TOTAL CARATS"
        '
        'T_Appraisal_Remarks
        '
        Me.T_Appraisal_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Appraisal_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Appraisal_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Appraisal_Remarks.FormattingEnabled = True
        Me.T_Appraisal_Remarks.Location = New System.Drawing.Point(4, 175)
        Me.T_Appraisal_Remarks.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Appraisal_Remarks.Name = "T_Appraisal_Remarks"
        Me.T_Appraisal_Remarks.Size = New System.Drawing.Size(324, 24)
        Me.T_Appraisal_Remarks.TabIndex = 18860
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(12, 155)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(273, 17)
        Me.Label63.TabIndex = 18859
        Me.Label63.Text = "PURPOSE FOR VALUATION /  REMARKS"
        '
        'T_Appraisal_Details
        '
        Me.T_Appraisal_Details.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Appraisal_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Appraisal_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Appraisal_Details.ForeColor = System.Drawing.Color.Black
        Me.T_Appraisal_Details.Location = New System.Drawing.Point(4, 24)
        Me.T_Appraisal_Details.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Appraisal_Details.Multiline = True
        Me.T_Appraisal_Details.Name = "T_Appraisal_Details"
        Me.T_Appraisal_Details.Size = New System.Drawing.Size(323, 127)
        Me.T_Appraisal_Details.TabIndex = 18857
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(7, 4)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(234, 17)
        Me.Label64.TabIndex = 18858
        Me.Label64.Text = "APPRAISAL / VALUATION DETAILS"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(1037, 145)
        Me.Label69.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(78, 17)
        Me.Label69.TabIndex = 77833
        Me.Label69.Text = "LOCATION"
        '
        'L_LOSS_PROD_A
        '
        Me.L_LOSS_PROD_A.AutoSize = True
        Me.L_LOSS_PROD_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_LOSS_PROD_A.ForeColor = System.Drawing.Color.Black
        Me.L_LOSS_PROD_A.Location = New System.Drawing.Point(994, 99)
        Me.L_LOSS_PROD_A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_LOSS_PROD_A.Name = "L_LOSS_PROD_A"
        Me.L_LOSS_PROD_A.Size = New System.Drawing.Size(45, 17)
        Me.L_LOSS_PROD_A.TabIndex = 77831
        Me.L_LOSS_PROD_A.Text = "LOSS"
        '
        'T_LOSS_PROD_A
        '
        Me.T_LOSS_PROD_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LOSS_PROD_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LOSS_PROD_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LOSS_PROD_A.ForeColor = System.Drawing.Color.Black
        Me.T_LOSS_PROD_A.Location = New System.Drawing.Point(1048, 96)
        Me.T_LOSS_PROD_A.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_LOSS_PROD_A.Name = "T_LOSS_PROD_A"
        Me.T_LOSS_PROD_A.Size = New System.Drawing.Size(113, 22)
        Me.T_LOSS_PROD_A.TabIndex = 77830
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.PB_Gallery2)
        Me.Panel2.Controls.Add(Me.BP_Upload_Image2)
        Me.Panel2.Controls.Add(Me.BP_Capture_Image2)
        Me.Panel2.Location = New System.Drawing.Point(1541, 16)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(181, 239)
        Me.Panel2.TabIndex = 77829
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(14, 5)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(131, 17)
        Me.Label62.TabIndex = 18771
        Me.Label62.Text = "TECHNICAL IMAGE"
        '
        'PB_Gallery2
        '
        Me.PB_Gallery2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery2.Location = New System.Drawing.Point(10, 89)
        Me.PB_Gallery2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PB_Gallery2.Name = "PB_Gallery2"
        Me.PB_Gallery2.Size = New System.Drawing.Size(159, 137)
        Me.PB_Gallery2.TabIndex = 1872
        Me.PB_Gallery2.TabStop = False
        '
        'BP_Upload_Image2
        '
        Me.BP_Upload_Image2.BackColor = System.Drawing.Color.Transparent
        Me.BP_Upload_Image2.BackgroundImage = CType(resources.GetObject("BP_Upload_Image2.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image2.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image2.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image2.Location = New System.Drawing.Point(10, 29)
        Me.BP_Upload_Image2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Upload_Image2.Name = "BP_Upload_Image2"
        Me.BP_Upload_Image2.Size = New System.Drawing.Size(46, 54)
        Me.BP_Upload_Image2.TabIndex = 1873
        Me.BP_Upload_Image2.UseVisualStyleBackColor = False
        '
        'BP_Capture_Image2
        '
        Me.BP_Capture_Image2.BackColor = System.Drawing.Color.Transparent
        Me.BP_Capture_Image2.BackgroundImage = CType(resources.GetObject("BP_Capture_Image2.BackgroundImage"), System.Drawing.Image)
        Me.BP_Capture_Image2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Capture_Image2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BP_Capture_Image2.FlatAppearance.BorderSize = 0
        Me.BP_Capture_Image2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Capture_Image2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Capture_Image2.ForeColor = System.Drawing.Color.Black
        Me.BP_Capture_Image2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BP_Capture_Image2.Location = New System.Drawing.Point(124, 32)
        Me.BP_Capture_Image2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Capture_Image2.Name = "BP_Capture_Image2"
        Me.BP_Capture_Image2.Size = New System.Drawing.Size(45, 50)
        Me.BP_Capture_Image2.TabIndex = 18636
        Me.BP_Capture_Image2.UseVisualStyleBackColor = False
        '
        'P_Normal
        '
        Me.P_Normal.Controls.Add(Me.Label1)
        Me.P_Normal.Controls.Add(Me.P_Other_Details)
        Me.P_Normal.Controls.Add(Me.CB_Category)
        Me.P_Normal.Controls.Add(Me.T_Weight_Gold)
        Me.P_Normal.Controls.Add(Me.P_Weight_Details)
        Me.P_Normal.Controls.Add(Me.T_Default_Discount)
        Me.P_Normal.Controls.Add(Me.L_Default_Discount)
        Me.P_Normal.Controls.Add(Me.T_Cost_Raw_Material)
        Me.P_Normal.Controls.Add(Me.Label60)
        Me.P_Normal.Controls.Add(Me.L_Weight_Gold2)
        Me.P_Normal.Controls.Add(Me.Label7)
        Me.P_Normal.Controls.Add(Me.T_Weight_Gold2)
        Me.P_Normal.Controls.Add(Me.P_STONES)
        Me.P_Normal.Controls.Add(Me.Label9)
        Me.P_Normal.Controls.Add(Me.CB_Stock_Type)
        Me.P_Normal.Controls.Add(Me.L_Stock_Type2)
        Me.P_Normal.Controls.Add(Me.CB_Stock_Type2)
        Me.P_Normal.Location = New System.Drawing.Point(12, 49)
        Me.P_Normal.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Normal.Name = "P_Normal"
        Me.P_Normal.Size = New System.Drawing.Size(662, 335)
        Me.P_Normal.TabIndex = 18682
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(2, 279)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 17)
        Me.Label1.TabIndex = 18788
        Me.Label1.Text = "CATEGORY"
        '
        'P_Other_Details
        '
        Me.P_Other_Details.Controls.Add(Me.T_P_Polish)
        Me.P_Other_Details.Controls.Add(Me.T_P_Total_Labor)
        Me.P_Other_Details.Controls.Add(Me.Label48)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other7)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other2)
        Me.P_Other_Details.Controls.Add(Me.Label46)
        Me.P_Other_Details.Controls.Add(Me.L_O7)
        Me.P_Other_Details.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.P_Other_Details.Controls.Add(Me.L_O2)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other6)
        Me.P_Other_Details.Controls.Add(Me.Label51)
        Me.P_Other_Details.Controls.Add(Me.L_O6)
        Me.P_Other_Details.Controls.Add(Me.Label49)
        Me.P_Other_Details.Controls.Add(Me.T_P_Settings)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other5)
        Me.P_Other_Details.Controls.Add(Me.L_O1)
        Me.P_Other_Details.Controls.Add(Me.L_O5)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other1)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other3)
        Me.P_Other_Details.Controls.Add(Me.L_O3)
        Me.P_Other_Details.Controls.Add(Me.T_P_Other4)
        Me.P_Other_Details.Controls.Add(Me.L_O4)
        Me.P_Other_Details.Location = New System.Drawing.Point(-1, 84)
        Me.P_Other_Details.Margin = New System.Windows.Forms.Padding(2)
        Me.P_Other_Details.Name = "P_Other_Details"
        Me.P_Other_Details.Size = New System.Drawing.Size(314, 174)
        Me.P_Other_Details.TabIndex = 18780
        '
        'T_P_Polish
        '
        Me.T_P_Polish.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_P_Polish.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_P_Polish.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_P_Polish.ForeColor = System.Drawing.Color.Black
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
