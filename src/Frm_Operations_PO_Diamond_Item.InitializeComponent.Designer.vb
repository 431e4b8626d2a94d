Partial Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.T_Loss_Percentage_B = New System.Windows.Forms.TextBox()
        Me.L_Loss_Percentage_B = New System.Windows.Forms.Label()
        Me.CB_Stock_Type_B = New System.Windows.Forms.ComboBox()
        Me.L_Stock_Type_B = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_B = New System.Windows.Forms.TextBox()
        Me.L_Weight_Gold_B = New System.Windows.Forms.Label()
        Me.T_CS_Carat = New System.Windows.Forms.TextBox()
        Me.T_CS_Stone_Count = New System.Windows.Forms.TextBox()
        Me.L_CARAT_PART3 = New System.Windows.Forms.Label()
        Me.L_CS_Stone_Count = New System.Windows.Forms.Label()
        Me.T_OD_Carat = New System.Windows.Forms.TextBox()
        Me.T_OD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.L_OD_Carat = New System.Windows.Forms.Label()
        Me.L_OD_Stone_Count = New System.Windows.Forms.Label()
        Me.T_MD_Carat = New System.Windows.Forms.TextBox()
        Me.T_MD_Stone_Count = New System.Windows.Forms.TextBox()
        Me.L_MD_Carat = New System.Windows.Forms.Label()
        Me.L_MD_Stone_Count = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.L_TOTAL_COST = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.L_Total_Qty = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.T_P_Other1 = New System.Windows.Forms.TextBox()
        Me.L_O1 = New System.Windows.Forms.Label()
        Me.L_O2 = New System.Windows.Forms.Label()
        Me.T_P_Other2 = New System.Windows.Forms.TextBox()
        Me.T_P_Settings = New System.Windows.Forms.TextBox()
        Me.L_SETTINGS = New System.Windows.Forms.Label()
        Me.L_POLISH = New System.Windows.Forms.Label()
        Me.T_P_Polish = New System.Windows.Forms.TextBox()
        Me.T_CS_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_OD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.T_MD_Price_Carat = New System.Windows.Forms.TextBox()
        Me.L_MD_Price_Carat = New System.Windows.Forms.Label()
        Me.CB_Prefix1 = New System.Windows.Forms.ComboBox()
        Me.L_Prefix1 = New System.Windows.Forms.Label()
        Me.CB_Prefix3 = New System.Windows.Forms.ComboBox()
        Me.L_PREFIX_3 = New System.Windows.Forms.Label()
        Me.CB_Prefix2 = New System.Windows.Forms.ComboBox()
        Me.T_Prefix2 = New System.Windows.Forms.Label()
        Me.BP_Import_Item = New System.Windows.Forms.Button()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.L_Remarks = New System.Windows.Forms.Label()
        Me.CB_Skip = New System.Windows.Forms.CheckBox()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.P_S3 = New System.Windows.Forms.Panel()
        Me.T_CS_Specs = New System.Windows.Forms.TextBox()
        Me.L_CS_Specs = New System.Windows.Forms.Label()
        Me.P_S2 = New System.Windows.Forms.Panel()
        Me.T_OD_Specs = New System.Windows.Forms.TextBox()
        Me.L_OD_Specs = New System.Windows.Forms.Label()
        Me.P_S1 = New System.Windows.Forms.Panel()
        Me.T_MD_Specs = New System.Windows.Forms.TextBox()
        Me.L_MD_Specs = New System.Windows.Forms.Label()
        Me.T_Labor_Gram_B = New System.Windows.Forms.TextBox()
        Me.L_Labor_Gram_B = New System.Windows.Forms.Label()
        Me.T_Labor_Gram_A = New System.Windows.Forms.TextBox()
        Me.L_C_LABOR_G_A = New System.Windows.Forms.Label()
        Me.T_External_URL = New System.Windows.Forms.TextBox()
        Me.L_External_URL = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_External_Ref_Number = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.L_P_Equivalent_Platinum = New System.Windows.Forms.Label()
        Me.CB_Show_In_Catalog = New System.Windows.Forms.CheckBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.L_COLLECTION = New System.Windows.Forms.Label()
        Me.L_CS_Price_Carat = New System.Windows.Forms.Label()
        Me.L_OD_Price_Carat = New System.Windows.Forms.Label()
        Me.T_Variant_ID = New System.Windows.Forms.TextBox()
        Me.L_Variant_ID = New System.Windows.Forms.Label()
        Me.T_Product_ID = New System.Windows.Forms.TextBox()
        Me.L_WEBSITE_PRODUCT_ID = New System.Windows.Forms.Label()
        Me.PB_Shopify = New System.Windows.Forms.PictureBox()
        Me.T_Equivalent_Cost_Secondary_Currency = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Cost_Secondary = New System.Windows.Forms.Label()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.L_O5 = New System.Windows.Forms.Label()
        Me.T_P_Other5 = New System.Windows.Forms.TextBox()
        Me.L_O4 = New System.Windows.Forms.Label()
        Me.T_P_Other4 = New System.Windows.Forms.TextBox()
        Me.L_O3 = New System.Windows.Forms.Label()
        Me.T_P_Other3 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.L_Supplier_Name = New System.Windows.Forms.Label()
        Me.L_Tagged_Weight_B = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.P_Loss = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.CB_Add_Cost_To_Supplier = New System.Windows.Forms.CheckBox()
        Me.L_O7 = New System.Windows.Forms.Label()
        Me.T_P_Other7 = New System.Windows.Forms.TextBox()
        Me.L_O6 = New System.Windows.Forms.Label()
        Me.T_P_Other6 = New System.Windows.Forms.TextBox()
        Me.T_COST_MARGING_PERCENTAGE_INCREASE = New System.Windows.Forms.TextBox()
        Me.L_Margin_Increase = New System.Windows.Forms.Label()
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT = New System.Windows.Forms.TextBox()
        Me.L_P_TOTAL_COST_BEFORE_UPLIFT = New System.Windows.Forms.Label()
        Me.P_Remarks = New System.Windows.Forms.Panel()
        Me.P_External = New System.Windows.Forms.Panel()
        Me.P_Website_Integration = New System.Windows.Forms.Panel()
        Me.T_Default_Discount = New System.Windows.Forms.TextBox()
        Me.L_Default_Discount = New System.Windows.Forms.Label()
        Me.CB_PRINT = New System.Windows.Forms.CheckBox()
        Me.L_Dimensions3 = New System.Windows.Forms.Label()
        Me.T_Dimensions3 = New System.Windows.Forms.TextBox()
        Me.L_Dimensions2 = New System.Windows.Forms.Label()
        Me.T_Dimensions2 = New System.Windows.Forms.TextBox()
        Me.L_Dimensions1 = New System.Windows.Forms.Label()
        Me.T_Dimensions1 = New System.Windows.Forms.TextBox()
        Me.BP_Carat_Import3 = New System.Windows.Forms.Button()
        Me.BP_Carat_Import2 = New System.Windows.Forms.Button()
        Me.BP_Carat_Import1 = New System.Windows.Forms.Button()
        Me.B_Stone_Details = New System.Windows.Forms.Button()
        Me.T_Cost_Raw_Material = New System.Windows.Forms.TextBox()
        Me.L_Cost_Raw_Material = New System.Windows.Forms.Label()
        Me.T_P_Margin_Profit_WS = New System.Windows.Forms.TextBox()
        Me.T_P_Selling_Price_WS = New System.Windows.Forms.TextBox()
        Me.L_WS_SELLING = New System.Windows.Forms.Label()
        Me.L_WS_Margin = New System.Windows.Forms.Label()
        Me.P_Valuation = New System.Windows.Forms.Panel()
        Me.T_Appraisal_Remarks = New System.Windows.Forms.ComboBox()
        Me.L_Appraisal_Remarks = New System.Windows.Forms.Label()
        Me.T_Appraisal_Details = New System.Windows.Forms.TextBox()
        Me.L_Appraisal = New System.Windows.Forms.Label()
        Me.BP_Import_Weight_B = New System.Windows.Forms.Button()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.L_Total_Carats = New System.Windows.Forms.Label()
        Me.L_Labor_Gram_A_Selling = New System.Windows.Forms.Label()
        Me.T_Labor_Gram_A_Selling = New System.Windows.Forms.TextBox()
        Me.L_Labor_Gram_B_Selling = New System.Windows.Forms.Label()
        Me.T_Labor_Gram_B_Selling = New System.Windows.Forms.TextBox()
        Me.L_LABOR_SELLING = New System.Windows.Forms.Label()
        Me.L_OVERALL_SELLING = New System.Windows.Forms.Label()
        Me.L_Stones_Selling = New System.Windows.Forms.Label()
        Me.L_Total_Selling = New System.Windows.Forms.Label()
        Me.P_Diamond_PO_Virtual_Cost = New System.Windows.Forms.Panel()
        Me.T_Virtual_Cost_Price = New System.Windows.Forms.TextBox()
        Me.L_VIRTUAL_COST_PRICE = New System.Windows.Forms.Label()
        Me.T_Virtual_Cost_Price_Increase = New System.Windows.Forms.TextBox()
        Me.L_Virtual_Cost_Price_Increase = New System.Windows.Forms.Label()
        Me.T_GOLD_OUNCE = New System.Windows.Forms.TextBox()
        Me.L_GOLD_OUNCE = New System.Windows.Forms.Label()
        Me.L_Total_Stones = New System.Windows.Forms.Label()
        Me.L_WEIGHT_BEFORE_LOSS = New System.Windows.Forms.Label()
        Me.T_WEIGHT_BEFORE_LOSS_A = New System.Windows.Forms.TextBox()
        Me.B_Gold_Details = New System.Windows.Forms.Button()
        Me.L_Total_Services = New System.Windows.Forms.Label()
        Me.CB_Hide_Weight = New System.Windows.Forms.CheckBox()
        Me.CB_Hide_Price_On_Label = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.L_TECHNICAL_IMAGE = New System.Windows.Forms.Label()
        Me.PB_Gallery2 = New System.Windows.Forms.PictureBox()
        Me.BP_Upload_Image2 = New System.Windows.Forms.Button()
        Me.BP_Capture_Image2 = New System.Windows.Forms.Button()
        Me.L_LOSS_PROD_A = New System.Windows.Forms.Label()
        Me.T_LOSS_PROD_A = New System.Windows.Forms.TextBox()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.L_ORIGIN = New System.Windows.Forms.Label()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.T_Loss_Percentage_A = New System.Windows.Forms.TextBox()
        Me.L_Loss_Percentage_A = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.L_Qty = New System.Windows.Forms.Label()
        Me.T_Supplier_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.L_Supplier_Invoice_Number = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.CB_Stock_Type_A = New System.Windows.Forms.ComboBox()
        Me.L_Stock_Type_A = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.L_Color = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.L_Entry_Date = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_PO_ID = New System.Windows.Forms.TextBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_PO_ID = New System.Windows.Forms.Label()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.L_Size = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_A = New System.Windows.Forms.TextBox()
        Me.L_Weight_Gold_A = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.L_Description = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.L_CATEGORY = New System.Windows.Forms.Label()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.L_MarginProfit = New System.Windows.Forms.Label()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.L_P_Total_Cost = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.L_STONES = New System.Windows.Forms.Label()
        Me.L_LABOR = New System.Windows.Forms.Label()
        Me.T_P_Total_Labor = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.T_Tagged_Weight_B = New System.Windows.Forms.TextBox()
        Me.T_Tagged_Weight_A = New System.Windows.Forms.TextBox()
        Me.L_Tagged_Weight_A = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Silver_952 = New System.Windows.Forms.TextBox()
        Me.L_P_Equivalent_Silver_952 = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.L_P_Equivalent_Gold_18K = New System.Windows.Forms.Label()
        Me.L_P_Selling_Price = New System.Windows.Forms.Label()
        Me.T_P_Selling_Price = New System.Windows.Forms.TextBox()
        Me.T_P_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.CB_LOCATION = New System.Windows.Forms.ComboBox()
        Me.L_Location = New System.Windows.Forms.Label()
        Me.B_Add_To_Existing = New System.Windows.Forms.Button()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.L_Brand = New System.Windows.Forms.Label()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.L_Group = New System.Windows.Forms.Label()
        Me.T_Price_Per_Gram_18K = New System.Windows.Forms.TextBox()
        Me.L_Price_Per_Gram_18K = New System.Windows.Forms.Label()
        Me.CB_Print_Data_Sheet = New System.Windows.Forms.CheckBox()
        Me.CB_Label2 = New System.Windows.Forms.CheckBox()
        Me.B_Cancel_Crop = New System.Windows.Forms.Button()
        Me.B_CROP = New System.Windows.Forms.Button()
        Me.B_Save_Crop = New System.Windows.Forms.Button()
        Me.B_Cancel_Crop2 = New System.Windows.Forms.Button()
        Me.B_CROP2 = New System.Windows.Forms.Button()
        Me.B_Save_Crop2 = New System.Windows.Forms.Button()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CB_Other3 = New System.Windows.Forms.ComboBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Shopify, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_S3.SuspendLayout()
        Me.P_S2.SuspendLayout()
        Me.P_S1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.P_Loss.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.P_Remarks.SuspendLayout()
        Me.P_External.SuspendLayout()
        Me.P_Website_Integration.SuspendLayout()
        Me.P_Valuation.SuspendLayout()
        Me.P_Diamond_PO_Virtual_Cost.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Loss_Percentage_B
        '
        Me.T_Loss_Percentage_B.Location = New System.Drawing.Point(10, 10)
        Me.T_Loss_Percentage_B.Size = New System.Drawing.Size(150, 24)
        Me.T_Loss_Percentage_B.Name = "T_Loss_Percentage_B"
        '
        'L_Loss_Percentage_B
        '
        Me.L_Loss_Percentage_B.Location = New System.Drawing.Point(168, 10)
        Me.L_Loss_Percentage_B.Size = New System.Drawing.Size(150, 22)
        Me.L_Loss_Percentage_B.Name = "L_Loss_Percentage_B"
        Me.L_Loss_Percentage_B.Text = "Loss Percentage B"
        '
        'CB_Stock_Type_B
        '
        Me.CB_Stock_Type_B.Location = New System.Drawing.Point(326, 10)
        Me.CB_Stock_Type_B.Size = New System.Drawing.Size(150, 24)
        Me.CB_Stock_Type_B.Name = "CB_Stock_Type_B"
        Me.CB_Stock_Type_B.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver"})
        '
        'L_Stock_Type_B
        '
        Me.L_Stock_Type_B.Location = New System.Drawing.Point(484, 10)
        Me.L_Stock_Type_B.Size = New System.Drawing.Size(150, 22)
        Me.L_Stock_Type_B.Name = "L_Stock_Type_B"
        Me.L_Stock_Type_B.Text = "Stock Type B"
        '
        'T_Weight_Gold_B
        '
        Me.T_Weight_Gold_B.Location = New System.Drawing.Point(642, 10)
        Me.T_Weight_Gold_B.Size = New System.Drawing.Size(150, 24)
        Me.T_Weight_Gold_B.Name = "T_Weight_Gold_B"
        '
        'L_Weight_Gold_B
        '
        Me.L_Weight_Gold_B.Location = New System.Drawing.Point(800, 10)
        Me.L_Weight_Gold_B.Size = New System.Drawing.Size(150, 22)
        Me.L_Weight_Gold_B.Name = "L_Weight_Gold_B"
        Me.L_Weight_Gold_B.Text = "Weight Gold B"
        '
        'T_CS_Carat
        '
        Me.T_CS_Carat.Location = New System.Drawing.Point(958, 10)
        Me.T_CS_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_CS_Carat.Name = "T_CS_Carat"
        '
        'T_CS_Stone_Count
        '
        Me.T_CS_Stone_Count.Location = New System.Drawing.Point(10, 42)
        Me.T_CS_Stone_Count.Size = New System.Drawing.Size(150, 24)
        Me.T_CS_Stone_Count.Name = "T_CS_Stone_Count"
        '
        'L_CARAT_PART3
        '
        Me.L_CARAT_PART3.Location = New System.Drawing.Point(168, 42)
        Me.L_CARAT_PART3.Size = New System.Drawing.Size(150, 22)
        Me.L_CARAT_PART3.Name = "L_CARAT_PART3"
        Me.L_CARAT_PART3.Text = "CARAT PART3"
        '
        'L_CS_Stone_Count
        '
        Me.L_CS_Stone_Count.Location = New System.Drawing.Point(326, 42)
        Me.L_CS_Stone_Count.Size = New System.Drawing.Size(150, 22)
        Me.L_CS_Stone_Count.Name = "L_CS_Stone_Count"
        Me.L_CS_Stone_Count.Text = "CS Stone Count"
        '
        'T_OD_Carat
        '
        Me.T_OD_Carat.Location = New System.Drawing.Point(484, 42)
        Me.T_OD_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_OD_Carat.Name = "T_OD_Carat"
        '
        'T_OD_Stone_Count
        '
        Me.T_OD_Stone_Count.Location = New System.Drawing.Point(642, 42)
        Me.T_OD_Stone_Count.Size = New System.Drawing.Size(150, 24)
        Me.T_OD_Stone_Count.Name = "T_OD_Stone_Count"
        '
        'L_OD_Carat
        '
        Me.L_OD_Carat.Location = New System.Drawing.Point(800, 42)
        Me.L_OD_Carat.Size = New System.Drawing.Size(150, 22)
        Me.L_OD_Carat.Name = "L_OD_Carat"
        Me.L_OD_Carat.Text = "OD Carat"
        '
        'L_OD_Stone_Count
        '
        Me.L_OD_Stone_Count.Location = New System.Drawing.Point(958, 42)
        Me.L_OD_Stone_Count.Size = New System.Drawing.Size(150, 22)
        Me.L_OD_Stone_Count.Name = "L_OD_Stone_Count"
        Me.L_OD_Stone_Count.Text = "OD Stone Count"
        '
        'T_MD_Carat
        '
        Me.T_MD_Carat.Location = New System.Drawing.Point(10, 74)
        Me.T_MD_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_MD_Carat.Name = "T_MD_Carat"
        '
        'T_MD_Stone_Count
        '
        Me.T_MD_Stone_Count.Location = New System.Drawing.Point(168, 74)
        Me.T_MD_Stone_Count.Size = New System.Drawing.Size(150, 24)
        Me.T_MD_Stone_Count.Name = "T_MD_Stone_Count"
        '
        'L_MD_Carat
        '
        Me.L_MD_Carat.Location = New System.Drawing.Point(326, 74)
        Me.L_MD_Carat.Size = New System.Drawing.Size(150, 22)
        Me.L_MD_Carat.Name = "L_MD_Carat"
        Me.L_MD_Carat.Text = "MD Carat"
        '
        'L_MD_Stone_Count
        '
        Me.L_MD_Stone_Count.Location = New System.Drawing.Point(484, 74)
        Me.L_MD_Stone_Count.Size = New System.Drawing.Size(150, 22)
        Me.L_MD_Stone_Count.Name = "L_MD_Stone_Count"
        Me.L_MD_Stone_Count.Text = "MD Stone Count"
        '
        'B_Add
        '
        Me.B_Add.Location = New System.Drawing.Point(642, 74)
        Me.B_Add.Size = New System.Drawing.Size(150, 34)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Text = "ADD"
        '
        'B_Close
        '
        Me.B_Close.Location = New System.Drawing.Point(800, 74)
        Me.B_Close.Size = New System.Drawing.Size(150, 34)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Text = "Close"
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(958, 74)
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(150, 24)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Text = "Fixed Selling Price"
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.Location = New System.Drawing.Point(10, 116)
        Me.T_Total_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        '
        'L_TOTAL_COST
        '
        Me.L_TOTAL_COST.Location = New System.Drawing.Point(168, 116)
        Me.L_TOTAL_COST.Size = New System.Drawing.Size(150, 22)
        Me.L_TOTAL_COST.Name = "L_TOTAL_COST"
        Me.L_TOTAL_COST.Text = "TOTAL COST"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.Location = New System.Drawing.Point(10, 10)
        Me.T_Total_Qty.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.ReadOnly = True
        '
        'L_Total_Qty
        '
        Me.L_Total_Qty.Location = New System.Drawing.Point(326, 116)
        Me.L_Total_Qty.Size = New System.Drawing.Size(150, 22)
        Me.L_Total_Qty.Name = "L_Total_Qty"
        Me.L_Total_Qty.Text = "Total Qty"
        '
        'B_Save
        '
        Me.B_Save.Location = New System.Drawing.Point(484, 116)
        Me.B_Save.Size = New System.Drawing.Size(150, 34)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Text = "SAVE"
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(642, 116)
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(150, 24)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        '
        'T_P_Other1
        '
        Me.T_P_Other1.Location = New System.Drawing.Point(168, 10)
        Me.T_P_Other1.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other1.Name = "T_P_Other1"
        '
        'L_O1
        '
        Me.L_O1.Location = New System.Drawing.Point(800, 116)
        Me.L_O1.Size = New System.Drawing.Size(150, 22)
        Me.L_O1.Name = "L_O1"
        Me.L_O1.Text = "O1"
        '
        'L_O2
        '
        Me.L_O2.Location = New System.Drawing.Point(958, 116)
        Me.L_O2.Size = New System.Drawing.Size(150, 22)
        Me.L_O2.Name = "L_O2"
        Me.L_O2.Text = "O2"
        '
        'T_P_Other2
        '
        Me.T_P_Other2.Location = New System.Drawing.Point(326, 10)
        Me.T_P_Other2.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other2.Name = "T_P_Other2"
        '
        'T_P_Settings
        '
        Me.T_P_Settings.Location = New System.Drawing.Point(484, 10)
        Me.T_P_Settings.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Settings.Name = "T_P_Settings"
        '
        'L_SETTINGS
        '
        Me.L_SETTINGS.Location = New System.Drawing.Point(10, 158)
        Me.L_SETTINGS.Size = New System.Drawing.Size(150, 22)
        Me.L_SETTINGS.Name = "L_SETTINGS"
        Me.L_SETTINGS.Text = "SETTINGS"
        '
        'L_POLISH
        '
        Me.L_POLISH.Location = New System.Drawing.Point(168, 158)
        Me.L_POLISH.Size = New System.Drawing.Size(150, 22)
        Me.L_POLISH.Name = "L_POLISH"
        Me.L_POLISH.Text = "POLISH"
        '
        'T_P_Polish
        '
        Me.T_P_Polish.Location = New System.Drawing.Point(642, 10)
        Me.T_P_Polish.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Polish.Name = "T_P_Polish"
        '
        'T_CS_Price_Carat
        '
        Me.T_CS_Price_Carat.Location = New System.Drawing.Point(326, 158)
        Me.T_CS_Price_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_CS_Price_Carat.Name = "T_CS_Price_Carat"
        '
        'T_OD_Price_Carat
        '
        Me.T_OD_Price_Carat.Location = New System.Drawing.Point(484, 158)
        Me.T_OD_Price_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_OD_Price_Carat.Name = "T_OD_Price_Carat"
        '
        'T_MD_Price_Carat
        '
        Me.T_MD_Price_Carat.Location = New System.Drawing.Point(642, 158)
        Me.T_MD_Price_Carat.Size = New System.Drawing.Size(150, 24)
        Me.T_MD_Price_Carat.Name = "T_MD_Price_Carat"
        '
        'L_MD_Price_Carat
        '
        Me.L_MD_Price_Carat.Location = New System.Drawing.Point(800, 158)
        Me.L_MD_Price_Carat.Size = New System.Drawing.Size(150, 22)
        Me.L_MD_Price_Carat.Name = "L_MD_Price_Carat"
        Me.L_MD_Price_Carat.Text = "MD Price Carat"
        '
        'CB_Prefix1
        '
        Me.CB_Prefix1.Location = New System.Drawing.Point(958, 158)
        Me.CB_Prefix1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prefix1.Name = "CB_Prefix1"
        '
        'L_Prefix1
        '
        Me.L_Prefix1.Location = New System.Drawing.Point(10, 190)
        Me.L_Prefix1.Size = New System.Drawing.Size(150, 22)
        Me.L_Prefix1.Name = "L_Prefix1"
        Me.L_Prefix1.Text = "Prefix1"
        '
        'CB_Prefix3
        '
        Me.CB_Prefix3.Location = New System.Drawing.Point(168, 190)
        Me.CB_Prefix3.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prefix3.Name = "CB_Prefix3"
        '
        'L_PREFIX_3
        '
        Me.L_PREFIX_3.Location = New System.Drawing.Point(326, 190)
        Me.L_PREFIX_3.Size = New System.Drawing.Size(150, 22)
        Me.L_PREFIX_3.Name = "L_PREFIX_3"
        Me.L_PREFIX_3.Text = "PREFIX 3"
        '
        'CB_Prefix2
        '
        Me.CB_Prefix2.Location = New System.Drawing.Point(484, 190)
        Me.CB_Prefix2.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prefix2.Name = "CB_Prefix2"
        '
        'T_Prefix2
        '
        Me.T_Prefix2.Location = New System.Drawing.Point(642, 190)
        Me.T_Prefix2.Size = New System.Drawing.Size(150, 22)
        Me.T_Prefix2.Name = "T_Prefix2"
        Me.T_Prefix2.Text = "Prefix2"
        '
        'BP_Import_Item
        '
        Me.BP_Import_Item.Location = New System.Drawing.Point(800, 190)
        Me.BP_Import_Item.Size = New System.Drawing.Size(150, 34)
        Me.BP_Import_Item.Name = "BP_Import_Item"
        Me.BP_Import_Item.Text = "Import Item"
        '
        'T_Remarks
        '
        Me.T_Remarks.Location = New System.Drawing.Point(958, 190)
        Me.T_Remarks.Size = New System.Drawing.Size(150, 24)
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Multiline = True
        '
        'L_Remarks
        '
        Me.L_Remarks.Location = New System.Drawing.Point(10, 232)
        Me.L_Remarks.Size = New System.Drawing.Size(150, 22)
        Me.L_Remarks.Name = "L_Remarks"
        Me.L_Remarks.Text = "Remarks"
        '
        'CB_Skip
        '
        Me.CB_Skip.Location = New System.Drawing.Point(168, 232)
        Me.CB_Skip.Size = New System.Drawing.Size(150, 24)
        Me.CB_Skip.Name = "CB_Skip"
        Me.CB_Skip.Text = "Skip"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Location = New System.Drawing.Point(326, 232)
        Me.CB_Warehouse.Size = New System.Drawing.Size(150, 24)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.Location = New System.Drawing.Point(484, 232)
        Me.L_Warehouse.Size = New System.Drawing.Size(150, 22)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'P_S3
        '
        Me.P_S3.Location = New System.Drawing.Point(642, 1378)
        Me.P_S3.Size = New System.Drawing.Size(200, 60)
        Me.P_S3.Name = "P_S3"
        '
        'T_CS_Specs
        '
        Me.T_CS_Specs.Location = New System.Drawing.Point(642, 232)
        Me.T_CS_Specs.Size = New System.Drawing.Size(150, 24)
        Me.T_CS_Specs.Name = "T_CS_Specs"
        '
        'L_CS_Specs
        '
        Me.L_CS_Specs.Location = New System.Drawing.Point(800, 232)
        Me.L_CS_Specs.Size = New System.Drawing.Size(150, 22)
        Me.L_CS_Specs.Name = "L_CS_Specs"
        Me.L_CS_Specs.Text = "CS Specs"
        '
        'P_S2
        '
        Me.P_S2.Location = New System.Drawing.Point(850, 1378)
        Me.P_S2.Size = New System.Drawing.Size(200, 60)
        Me.P_S2.Name = "P_S2"
        '
        'T_OD_Specs
        '
        Me.T_OD_Specs.Location = New System.Drawing.Point(958, 232)
        Me.T_OD_Specs.Size = New System.Drawing.Size(150, 24)
        Me.T_OD_Specs.Name = "T_OD_Specs"
        '
        'L_OD_Specs
        '
        Me.L_OD_Specs.Location = New System.Drawing.Point(10, 264)
        Me.L_OD_Specs.Size = New System.Drawing.Size(150, 22)
        Me.L_OD_Specs.Name = "L_OD_Specs"
        Me.L_OD_Specs.Text = "OD Specs"
        '
        'P_S1
        '
        Me.P_S1.Location = New System.Drawing.Point(1058, 1378)
        Me.P_S1.Size = New System.Drawing.Size(200, 60)
        Me.P_S1.Name = "P_S1"
        '
        'T_MD_Specs
        '
        Me.T_MD_Specs.Location = New System.Drawing.Point(168, 264)
        Me.T_MD_Specs.Size = New System.Drawing.Size(150, 24)
        Me.T_MD_Specs.Name = "T_MD_Specs"
        '
        'L_MD_Specs
        '
        Me.L_MD_Specs.Location = New System.Drawing.Point(326, 264)
        Me.L_MD_Specs.Size = New System.Drawing.Size(150, 22)
        Me.L_MD_Specs.Name = "L_MD_Specs"
        Me.L_MD_Specs.Text = "MD Specs"
        '
        'T_Labor_Gram_B
        '
        Me.T_Labor_Gram_B.Location = New System.Drawing.Point(484, 264)
        Me.T_Labor_Gram_B.Size = New System.Drawing.Size(150, 24)
        Me.T_Labor_Gram_B.Name = "T_Labor_Gram_B"
        '
        'L_Labor_Gram_B
        '
        Me.L_Labor_Gram_B.Location = New System.Drawing.Point(642, 264)
        Me.L_Labor_Gram_B.Size = New System.Drawing.Size(150, 22)
        Me.L_Labor_Gram_B.Name = "L_Labor_Gram_B"
        Me.L_Labor_Gram_B.Text = "Labor Gram B"
        '
        'T_Labor_Gram_A
        '
        Me.T_Labor_Gram_A.Location = New System.Drawing.Point(800, 264)
        Me.T_Labor_Gram_A.Size = New System.Drawing.Size(150, 24)
        Me.T_Labor_Gram_A.Name = "T_Labor_Gram_A"
        '
        'L_C_LABOR_G_A
        '
        Me.L_C_LABOR_G_A.Location = New System.Drawing.Point(958, 264)
        Me.L_C_LABOR_G_A.Size = New System.Drawing.Size(150, 22)
        Me.L_C_LABOR_G_A.Name = "L_C_LABOR_G_A"
        Me.L_C_LABOR_G_A.Text = "C LABOR G A"
        '
        'T_External_URL
        '
        Me.T_External_URL.Location = New System.Drawing.Point(10, 296)
        Me.T_External_URL.Size = New System.Drawing.Size(150, 24)
        Me.T_External_URL.Name = "T_External_URL"
        '
        'L_External_URL
        '
        Me.L_External_URL.Location = New System.Drawing.Point(168, 296)
        Me.L_External_URL.Size = New System.Drawing.Size(150, 22)
        Me.L_External_URL.Name = "L_External_URL"
        Me.L_External_URL.Text = "External URL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(326, 296)
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(150, 24)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        '
        'L_External_Ref_Number
        '
        Me.L_External_Ref_Number.Location = New System.Drawing.Point(484, 296)
        Me.L_External_Ref_Number.Size = New System.Drawing.Size(150, 22)
        Me.L_External_Ref_Number.Name = "L_External_Ref_Number"
        Me.L_External_Ref_Number.Text = "External Ref Number"
        '
        'T_P_Equivalent_Platinum
        '
        Me.T_P_Equivalent_Platinum.Location = New System.Drawing.Point(642, 296)
        Me.T_P_Equivalent_Platinum.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Platinum.Name = "T_P_Equivalent_Platinum"
        '
        'L_P_Equivalent_Platinum
        '
        Me.L_P_Equivalent_Platinum.Location = New System.Drawing.Point(800, 296)
        Me.L_P_Equivalent_Platinum.Size = New System.Drawing.Size(150, 22)
        Me.L_P_Equivalent_Platinum.Name = "L_P_Equivalent_Platinum"
        Me.L_P_Equivalent_Platinum.Text = "P Equivalent Platinum"
        '
        'CB_Show_In_Catalog
        '
        Me.CB_Show_In_Catalog.Location = New System.Drawing.Point(958, 296)
        Me.CB_Show_In_Catalog.Size = New System.Drawing.Size(150, 24)
        Me.CB_Show_In_Catalog.Name = "CB_Show_In_Catalog"
        Me.CB_Show_In_Catalog.Text = "SHOW IN CATALOG"
        Me.CB_Show_In_Catalog.Checked = True
        '
        'CB_Collection
        '
        Me.CB_Collection.Location = New System.Drawing.Point(10, 328)
        Me.CB_Collection.Size = New System.Drawing.Size(150, 24)
        Me.CB_Collection.Name = "CB_Collection"
        '
        'L_COLLECTION
        '
        Me.L_COLLECTION.Location = New System.Drawing.Point(168, 328)
        Me.L_COLLECTION.Size = New System.Drawing.Size(150, 22)
        Me.L_COLLECTION.Name = "L_COLLECTION"
        Me.L_COLLECTION.Text = "COLLECTION"
        '
        'L_CS_Price_Carat
        '
        Me.L_CS_Price_Carat.Location = New System.Drawing.Point(326, 328)
        Me.L_CS_Price_Carat.Size = New System.Drawing.Size(150, 22)
        Me.L_CS_Price_Carat.Name = "L_CS_Price_Carat"
        Me.L_CS_Price_Carat.Text = "CS Price Carat"
        '
        'L_OD_Price_Carat
        '
        Me.L_OD_Price_Carat.Location = New System.Drawing.Point(484, 328)
        Me.L_OD_Price_Carat.Size = New System.Drawing.Size(150, 22)
        Me.L_OD_Price_Carat.Name = "L_OD_Price_Carat"
        Me.L_OD_Price_Carat.Text = "OD Price Carat"
        '
        'T_Variant_ID
        '
        Me.T_Variant_ID.Location = New System.Drawing.Point(642, 328)
        Me.T_Variant_ID.Size = New System.Drawing.Size(150, 24)
        Me.T_Variant_ID.Name = "T_Variant_ID"
        '
        'L_Variant_ID
        '
        Me.L_Variant_ID.Location = New System.Drawing.Point(800, 328)
        Me.L_Variant_ID.Size = New System.Drawing.Size(150, 22)
        Me.L_Variant_ID.Name = "L_Variant_ID"
        Me.L_Variant_ID.Text = "Variant ID"
        '
        'T_Product_ID
        '
        Me.T_Product_ID.Location = New System.Drawing.Point(958, 328)
        Me.T_Product_ID.Size = New System.Drawing.Size(150, 24)
        Me.T_Product_ID.Name = "T_Product_ID"
        '
        'L_WEBSITE_PRODUCT_ID
        '
        Me.L_WEBSITE_PRODUCT_ID.Location = New System.Drawing.Point(10, 360)
        Me.L_WEBSITE_PRODUCT_ID.Size = New System.Drawing.Size(150, 22)
        Me.L_WEBSITE_PRODUCT_ID.Name = "L_WEBSITE_PRODUCT_ID"
        Me.L_WEBSITE_PRODUCT_ID.Text = "WEBSITE PRODUCT ID"
        '
        'PB_Shopify
        '
        Me.PB_Shopify.Location = New System.Drawing.Point(168, 360)
        Me.PB_Shopify.Size = New System.Drawing.Size(150, 120)
        Me.PB_Shopify.Name = "PB_Shopify"
        '
        'T_Equivalent_Cost_Secondary_Currency
        '
        Me.T_Equivalent_Cost_Secondary_Currency.Location = New System.Drawing.Point(800, 10)
        Me.T_Equivalent_Cost_Secondary_Currency.Size = New System.Drawing.Size(150, 24)
        Me.T_Equivalent_Cost_Secondary_Currency.Name = "T_Equivalent_Cost_Secondary_Currency"
        Me.T_Equivalent_Cost_Secondary_Currency.ReadOnly = True
        '
        'L_Equivalent_Cost_Secondary
        '
        Me.L_Equivalent_Cost_Secondary.Location = New System.Drawing.Point(958, 10)
        Me.L_Equivalent_Cost_Secondary.Size = New System.Drawing.Size(150, 22)
        Me.L_Equivalent_Cost_Secondary.Name = "L_Equivalent_Cost_Secondary"
        Me.L_Equivalent_Cost_Secondary.Text = "EQUIV COST PRICE SEC CURR"
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(326, 360)
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(150, 24)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN SEC CURR"
        Me.CB_Prices_Secondary_Currency.Checked = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(484, 360)
        Me.Button3.Size = New System.Drawing.Size(150, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "CLONE FROM EXISTING BARCODE"
        '
        'L_O5
        '
        Me.L_O5.Location = New System.Drawing.Point(642, 360)
        Me.L_O5.Size = New System.Drawing.Size(150, 22)
        Me.L_O5.Name = "L_O5"
        Me.L_O5.Text = "O5"
        '
        'T_P_Other5
        '
        Me.T_P_Other5.Location = New System.Drawing.Point(800, 360)
        Me.T_P_Other5.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other5.Name = "T_P_Other5"
        '
        'L_O4
        '
        Me.L_O4.Location = New System.Drawing.Point(958, 360)
        Me.L_O4.Size = New System.Drawing.Size(150, 22)
        Me.L_O4.Name = "L_O4"
        Me.L_O4.Text = "O4"
        '
        'T_P_Other4
        '
        Me.T_P_Other4.Location = New System.Drawing.Point(10, 488)
        Me.T_P_Other4.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other4.Name = "T_P_Other4"
        '
        'L_O3
        '
        Me.L_O3.Location = New System.Drawing.Point(168, 488)
        Me.L_O3.Size = New System.Drawing.Size(150, 22)
        Me.L_O3.Name = "L_O3"
        Me.L_O3.Text = "O3"
        '
        'T_P_Other3
        '
        Me.T_P_Other3.Location = New System.Drawing.Point(326, 488)
        Me.T_P_Other3.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other3.Name = "T_P_Other3"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(484, 488)
        Me.Button1.Size = New System.Drawing.Size(150, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "CLONE FROM EXISTING MODEL"
        '
        'L_Supplier_Name
        '
        Me.L_Supplier_Name.Location = New System.Drawing.Point(642, 488)
        Me.L_Supplier_Name.Size = New System.Drawing.Size(150, 22)
        Me.L_Supplier_Name.Name = "L_Supplier_Name"
        Me.L_Supplier_Name.Text = "Supplier Name"
        '
        'L_Tagged_Weight_B
        '
        Me.L_Tagged_Weight_B.Location = New System.Drawing.Point(800, 488)
        Me.L_Tagged_Weight_B.Size = New System.Drawing.Size(150, 22)
        Me.L_Tagged_Weight_B.Name = "L_Tagged_Weight_B"
        Me.L_Tagged_Weight_B.Text = "Tagged Weight B"
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(10, 1446)
        Me.Panel7.Size = New System.Drawing.Size(200, 60)
        Me.Panel7.Name = "Panel7"
        '
        'P_Loss
        '
        Me.P_Loss.Location = New System.Drawing.Point(218, 1446)
        Me.P_Loss.Size = New System.Drawing.Size(200, 60)
        Me.P_Loss.Name = "P_Loss"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(10, 1514)
        Me.Panel2.Size = New System.Drawing.Size(1118, 132)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Controls.Add(Me.T_Total_Qty)
        Me.Panel2.Controls.Add(Me.T_P_Other1)
        Me.Panel2.Controls.Add(Me.T_P_Other2)
        Me.Panel2.Controls.Add(Me.T_P_Settings)
        Me.Panel2.Controls.Add(Me.T_P_Polish)
        Me.Panel2.Controls.Add(Me.T_Equivalent_Cost_Secondary_Currency)
        Me.Panel2.Controls.Add(Me.L_Equivalent_Cost_Secondary)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel2.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.Panel2.Controls.Add(Me.T_P_Total_Labor)
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(10, 1654)
        Me.Panel8.Size = New System.Drawing.Size(200, 60)
        Me.Panel8.Name = "Panel8"
        '
        'BP_Refresh
        '
        Me.BP_Refresh.Location = New System.Drawing.Point(958, 488)
        Me.BP_Refresh.Size = New System.Drawing.Size(150, 34)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Text = "Refresh"
        '
        'CB_Add_Cost_To_Supplier
        '
        Me.CB_Add_Cost_To_Supplier.Location = New System.Drawing.Point(10, 530)
        Me.CB_Add_Cost_To_Supplier.Size = New System.Drawing.Size(150, 24)
        Me.CB_Add_Cost_To_Supplier.Name = "CB_Add_Cost_To_Supplier"
        Me.CB_Add_Cost_To_Supplier.Text = "ADD COST TO SUPPLIER"
        Me.CB_Add_Cost_To_Supplier.Checked = True
        '
        'L_O7
        '
        Me.L_O7.Location = New System.Drawing.Point(168, 530)
        Me.L_O7.Size = New System.Drawing.Size(150, 22)
        Me.L_O7.Name = "L_O7"
        Me.L_O7.Text = "O7"
        '
        'T_P_Other7
        '
        Me.T_P_Other7.Location = New System.Drawing.Point(326, 530)
        Me.T_P_Other7.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other7.Name = "T_P_Other7"
        '
        'L_O6
        '
        Me.L_O6.Location = New System.Drawing.Point(484, 530)
        Me.L_O6.Size = New System.Drawing.Size(150, 22)
        Me.L_O6.Name = "L_O6"
        Me.L_O6.Text = "O6"
        '
        'T_P_Other6
        '
        Me.T_P_Other6.Location = New System.Drawing.Point(642, 530)
        Me.T_P_Other6.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Other6.Name = "T_P_Other6"
        '
        'T_COST_MARGING_PERCENTAGE_INCREASE
        '
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Location = New System.Drawing.Point(800, 530)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Size = New System.Drawing.Size(150, 24)
        Me.T_COST_MARGING_PERCENTAGE_INCREASE.Name = "T_COST_MARGING_PERCENTAGE_INCREASE"
        '
        'L_Margin_Increase
        '
        Me.L_Margin_Increase.Location = New System.Drawing.Point(958, 530)
        Me.L_Margin_Increase.Size = New System.Drawing.Size(150, 22)
        Me.L_Margin_Increase.Name = "L_Margin_Increase"
        Me.L_Margin_Increase.Text = "Margin Increase"
        '
        'T_P_TOTAL_COST_BEFORE_UPLIFT
        '
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Location = New System.Drawing.Point(10, 562)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Size = New System.Drawing.Size(150, 24)
        Me.T_P_TOTAL_COST_BEFORE_UPLIFT.Name = "T_P_TOTAL_COST_BEFORE_UPLIFT"
        '
        'L_P_TOTAL_COST_BEFORE_UPLIFT
        '
        Me.L_P_TOTAL_COST_BEFORE_UPLIFT.Location = New System.Drawing.Point(168, 562)
        Me.L_P_TOTAL_COST_BEFORE_UPLIFT.Size = New System.Drawing.Size(150, 22)
        Me.L_P_TOTAL_COST_BEFORE_UPLIFT.Name = "L_P_TOTAL_COST_BEFORE_UPLIFT"
        Me.L_P_TOTAL_COST_BEFORE_UPLIFT.Text = "P TOTAL COST BEFORE UPLIFT"
        '
        'P_Remarks
        '
        Me.P_Remarks.Location = New System.Drawing.Point(218, 1654)
        Me.P_Remarks.Size = New System.Drawing.Size(200, 60)
        Me.P_Remarks.Name = "P_Remarks"
        '
        'P_External
        '
        Me.P_External.Location = New System.Drawing.Point(426, 1654)
        Me.P_External.Size = New System.Drawing.Size(200, 60)
        Me.P_External.Name = "P_External"
        '
        'P_Website_Integration
        '
        Me.P_Website_Integration.Location = New System.Drawing.Point(634, 1654)
        Me.P_Website_Integration.Size = New System.Drawing.Size(200, 60)
        Me.P_Website_Integration.Name = "P_Website_Integration"
        '
        'T_Default_Discount
        '
        Me.T_Default_Discount.Location = New System.Drawing.Point(326, 562)
        Me.T_Default_Discount.Size = New System.Drawing.Size(150, 24)
        Me.T_Default_Discount.Name = "T_Default_Discount"
        '
        'L_Default_Discount
        '
        Me.L_Default_Discount.Location = New System.Drawing.Point(484, 562)
        Me.L_Default_Discount.Size = New System.Drawing.Size(150, 22)
        Me.L_Default_Discount.Name = "L_Default_Discount"
        Me.L_Default_Discount.Text = "ALLOWED DISCOUNT"
        '
        'CB_PRINT
        '
        Me.CB_PRINT.Location = New System.Drawing.Point(642, 562)
        Me.CB_PRINT.Size = New System.Drawing.Size(150, 24)
        Me.CB_PRINT.Name = "CB_PRINT"
        Me.CB_PRINT.Text = "PRINT"
        '
        'L_Dimensions3
        '
        Me.L_Dimensions3.Location = New System.Drawing.Point(800, 562)
        Me.L_Dimensions3.Size = New System.Drawing.Size(150, 22)
        Me.L_Dimensions3.Name = "L_Dimensions3"
        Me.L_Dimensions3.Text = "Dimensions3"
        '
        'T_Dimensions3
        '
        Me.T_Dimensions3.Location = New System.Drawing.Point(958, 562)
        Me.T_Dimensions3.Size = New System.Drawing.Size(150, 24)
        Me.T_Dimensions3.Name = "T_Dimensions3"
        '
        'L_Dimensions2
        '
        Me.L_Dimensions2.Location = New System.Drawing.Point(10, 594)
        Me.L_Dimensions2.Size = New System.Drawing.Size(150, 22)
        Me.L_Dimensions2.Name = "L_Dimensions2"
        Me.L_Dimensions2.Text = "Dimensions2"
        '
        'T_Dimensions2
        '
        Me.T_Dimensions2.Location = New System.Drawing.Point(168, 594)
        Me.T_Dimensions2.Size = New System.Drawing.Size(150, 24)
        Me.T_Dimensions2.Name = "T_Dimensions2"
        '
        'L_Dimensions1
        '
        Me.L_Dimensions1.Location = New System.Drawing.Point(326, 594)
        Me.L_Dimensions1.Size = New System.Drawing.Size(150, 22)
        Me.L_Dimensions1.Name = "L_Dimensions1"
        Me.L_Dimensions1.Text = "Dimensions1"
        '
        'T_Dimensions1
        '
        Me.T_Dimensions1.Location = New System.Drawing.Point(484, 594)
        Me.T_Dimensions1.Size = New System.Drawing.Size(150, 24)
        Me.T_Dimensions1.Name = "T_Dimensions1"
        '
        'BP_Carat_Import3
        '
        Me.BP_Carat_Import3.Location = New System.Drawing.Point(642, 594)
        Me.BP_Carat_Import3.Size = New System.Drawing.Size(150, 34)
        Me.BP_Carat_Import3.Name = "BP_Carat_Import3"
        Me.BP_Carat_Import3.Text = "Carat Import3"
        '
        'BP_Carat_Import2
        '
        Me.BP_Carat_Import2.Location = New System.Drawing.Point(800, 594)
        Me.BP_Carat_Import2.Size = New System.Drawing.Size(150, 34)
        Me.BP_Carat_Import2.Name = "BP_Carat_Import2"
        Me.BP_Carat_Import2.Text = "Carat Import2"
        '
        'BP_Carat_Import1
        '
        Me.BP_Carat_Import1.Location = New System.Drawing.Point(958, 594)
        Me.BP_Carat_Import1.Size = New System.Drawing.Size(150, 34)
        Me.BP_Carat_Import1.Name = "BP_Carat_Import1"
        Me.BP_Carat_Import1.Text = "Carat Import1"
        '
        'B_Stone_Details
        '
        Me.B_Stone_Details.Location = New System.Drawing.Point(10, 636)
        Me.B_Stone_Details.Size = New System.Drawing.Size(150, 34)
        Me.B_Stone_Details.Name = "B_Stone_Details"
        Me.B_Stone_Details.Text = "Stone Details"
        '
        'T_Cost_Raw_Material
        '
        Me.T_Cost_Raw_Material.Location = New System.Drawing.Point(168, 636)
        Me.T_Cost_Raw_Material.Size = New System.Drawing.Size(150, 24)
        Me.T_Cost_Raw_Material.Name = "T_Cost_Raw_Material"
        '
        'L_Cost_Raw_Material
        '
        Me.L_Cost_Raw_Material.Location = New System.Drawing.Point(326, 636)
        Me.L_Cost_Raw_Material.Size = New System.Drawing.Size(150, 22)
        Me.L_Cost_Raw_Material.Name = "L_Cost_Raw_Material"
        Me.L_Cost_Raw_Material.Text = "Cost Raw Material"
        '
        'T_P_Margin_Profit_WS
        '
        Me.T_P_Margin_Profit_WS.Location = New System.Drawing.Point(484, 636)
        Me.T_P_Margin_Profit_WS.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Margin_Profit_WS.Name = "T_P_Margin_Profit_WS"
        '
        'T_P_Selling_Price_WS
        '
        Me.T_P_Selling_Price_WS.Location = New System.Drawing.Point(642, 636)
        Me.T_P_Selling_Price_WS.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Selling_Price_WS.Name = "T_P_Selling_Price_WS"
        '
        'L_WS_SELLING
        '
        Me.L_WS_SELLING.Location = New System.Drawing.Point(800, 636)
        Me.L_WS_SELLING.Size = New System.Drawing.Size(150, 22)
        Me.L_WS_SELLING.Name = "L_WS_SELLING"
        Me.L_WS_SELLING.Text = "WS SELLING"
        '
        'L_WS_Margin
        '
        Me.L_WS_Margin.Location = New System.Drawing.Point(958, 636)
        Me.L_WS_Margin.Size = New System.Drawing.Size(150, 22)
        Me.L_WS_Margin.Name = "L_WS_Margin"
        Me.L_WS_Margin.Text = "WS Margin"
        '
        'P_Valuation
        '
        Me.P_Valuation.Location = New System.Drawing.Point(842, 1654)
        Me.P_Valuation.Size = New System.Drawing.Size(200, 60)
        Me.P_Valuation.Name = "P_Valuation"
        '
        'T_Appraisal_Remarks
        '
        Me.T_Appraisal_Remarks.Location = New System.Drawing.Point(10, 678)
        Me.T_Appraisal_Remarks.Size = New System.Drawing.Size(150, 24)
        Me.T_Appraisal_Remarks.Name = "T_Appraisal_Remarks"
        '
        'L_Appraisal_Remarks
        '
        Me.L_Appraisal_Remarks.Location = New System.Drawing.Point(168, 678)
        Me.L_Appraisal_Remarks.Size = New System.Drawing.Size(150, 22)
        Me.L_Appraisal_Remarks.Name = "L_Appraisal_Remarks"
        Me.L_Appraisal_Remarks.Text = "Appraisal Remarks"
        '
        'T_Appraisal_Details
        '
        Me.T_Appraisal_Details.Location = New System.Drawing.Point(326, 678)
        Me.T_Appraisal_Details.Size = New System.Drawing.Size(150, 24)
        Me.T_Appraisal_Details.Name = "T_Appraisal_Details"
        '
        'L_Appraisal
        '
        Me.L_Appraisal.Location = New System.Drawing.Point(484, 678)
        Me.L_Appraisal.Size = New System.Drawing.Size(150, 22)
        Me.L_Appraisal.Name = "L_Appraisal"
        Me.L_Appraisal.Text = "Appraisal"
        '
        'BP_Import_Weight_B
        '
        Me.BP_Import_Weight_B.Location = New System.Drawing.Point(642, 678)
        Me.BP_Import_Weight_B.Size = New System.Drawing.Size(150, 34)
        Me.BP_Import_Weight_B.Name = "BP_Import_Weight_B"
        Me.BP_Import_Weight_B.Text = "Import Weight B"
        '
        'L_Total_Carats
        '
        Me.L_Total_Carats.Location = New System.Drawing.Point(800, 678)
        Me.L_Total_Carats.Size = New System.Drawing.Size(150, 22)
        Me.L_Total_Carats.Name = "L_Total_Carats"
        Me.L_Total_Carats.Text = "Total Carats"
        '
        'L_Labor_Gram_A_Selling
        '
        Me.L_Labor_Gram_A_Selling.Location = New System.Drawing.Point(958, 678)
        Me.L_Labor_Gram_A_Selling.Size = New System.Drawing.Size(150, 22)
        Me.L_Labor_Gram_A_Selling.Name = "L_Labor_Gram_A_Selling"
        Me.L_Labor_Gram_A_Selling.Text = "Labor Gram A Selling"
        '
        'T_Labor_Gram_A_Selling
        '
        Me.T_Labor_Gram_A_Selling.Location = New System.Drawing.Point(10, 720)
        Me.T_Labor_Gram_A_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_Labor_Gram_A_Selling.Name = "T_Labor_Gram_A_Selling"
        '
        'L_Labor_Gram_B_Selling
        '
        Me.L_Labor_Gram_B_Selling.Location = New System.Drawing.Point(168, 720)
        Me.L_Labor_Gram_B_Selling.Size = New System.Drawing.Size(150, 22)
        Me.L_Labor_Gram_B_Selling.Name = "L_Labor_Gram_B_Selling"
        Me.L_Labor_Gram_B_Selling.Text = "Labor Gram B Selling"
        '
        'T_Labor_Gram_B_Selling
        '
        Me.T_Labor_Gram_B_Selling.Location = New System.Drawing.Point(326, 720)
        Me.T_Labor_Gram_B_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_Labor_Gram_B_Selling.Name = "T_Labor_Gram_B_Selling"
        '
        'L_LABOR_SELLING
        '
        Me.L_LABOR_SELLING.Location = New System.Drawing.Point(484, 720)
        Me.L_LABOR_SELLING.Size = New System.Drawing.Size(150, 22)
        Me.L_LABOR_SELLING.Name = "L_LABOR_SELLING"
        Me.L_LABOR_SELLING.Text = "LABOR SELLING"
        '
        'L_OVERALL_SELLING
        '
        Me.L_OVERALL_SELLING.Location = New System.Drawing.Point(642, 720)
        Me.L_OVERALL_SELLING.Size = New System.Drawing.Size(150, 22)
        Me.L_OVERALL_SELLING.Name = "L_OVERALL_SELLING"
        Me.L_OVERALL_SELLING.Text = "OVERALL SELLING"
        '
        'L_Stones_Selling
        '
        Me.L_Stones_Selling.Location = New System.Drawing.Point(800, 720)
        Me.L_Stones_Selling.Size = New System.Drawing.Size(150, 22)
        Me.L_Stones_Selling.Name = "L_Stones_Selling"
        Me.L_Stones_Selling.Text = "Stones Selling"
        '
        'L_Total_Selling
        '
        Me.L_Total_Selling.Location = New System.Drawing.Point(958, 720)
        Me.L_Total_Selling.Size = New System.Drawing.Size(150, 22)
        Me.L_Total_Selling.Name = "L_Total_Selling"
        Me.L_Total_Selling.Text = "Total Selling"
        '
        'P_Diamond_PO_Virtual_Cost
        '
        Me.P_Diamond_PO_Virtual_Cost.Location = New System.Drawing.Point(1050, 1654)
        Me.P_Diamond_PO_Virtual_Cost.Size = New System.Drawing.Size(200, 60)
        Me.P_Diamond_PO_Virtual_Cost.Name = "P_Diamond_PO_Virtual_Cost"
        '
        'T_Virtual_Cost_Price
        '
        Me.T_Virtual_Cost_Price.Location = New System.Drawing.Point(10, 752)
        Me.T_Virtual_Cost_Price.Size = New System.Drawing.Size(150, 24)
        Me.T_Virtual_Cost_Price.Name = "T_Virtual_Cost_Price"
        '
        'L_VIRTUAL_COST_PRICE
        '
        Me.L_VIRTUAL_COST_PRICE.Location = New System.Drawing.Point(168, 752)
        Me.L_VIRTUAL_COST_PRICE.Size = New System.Drawing.Size(150, 22)
        Me.L_VIRTUAL_COST_PRICE.Name = "L_VIRTUAL_COST_PRICE"
        Me.L_VIRTUAL_COST_PRICE.Text = "VIRTUAL COST PRICE"
        '
        'T_Virtual_Cost_Price_Increase
        '
        Me.T_Virtual_Cost_Price_Increase.Location = New System.Drawing.Point(326, 752)
        Me.T_Virtual_Cost_Price_Increase.Size = New System.Drawing.Size(150, 24)
        Me.T_Virtual_Cost_Price_Increase.Name = "T_Virtual_Cost_Price_Increase"
        '
        'L_Virtual_Cost_Price_Increase
        '
        Me.L_Virtual_Cost_Price_Increase.Location = New System.Drawing.Point(484, 752)
        Me.L_Virtual_Cost_Price_Increase.Size = New System.Drawing.Size(150, 22)
        Me.L_Virtual_Cost_Price_Increase.Name = "L_Virtual_Cost_Price_Increase"
        Me.L_Virtual_Cost_Price_Increase.Text = "Virtual Cost Price Increase"
        '
        'T_GOLD_OUNCE
        '
        Me.T_GOLD_OUNCE.Location = New System.Drawing.Point(642, 752)
        Me.T_GOLD_OUNCE.Size = New System.Drawing.Size(150, 24)
        Me.T_GOLD_OUNCE.Name = "T_GOLD_OUNCE"
        '
        'L_GOLD_OUNCE
        '
        Me.L_GOLD_OUNCE.Location = New System.Drawing.Point(800, 752)
        Me.L_GOLD_OUNCE.Size = New System.Drawing.Size(150, 22)
        Me.L_GOLD_OUNCE.Name = "L_GOLD_OUNCE"
        Me.L_GOLD_OUNCE.Text = "GOLD OUNCE"
        '
        'L_Total_Stones
        '
        Me.L_Total_Stones.Location = New System.Drawing.Point(958, 752)
        Me.L_Total_Stones.Size = New System.Drawing.Size(150, 22)
        Me.L_Total_Stones.Name = "L_Total_Stones"
        Me.L_Total_Stones.Text = "Total Stones"
        '
        'L_WEIGHT_BEFORE_LOSS
        '
        Me.L_WEIGHT_BEFORE_LOSS.Location = New System.Drawing.Point(10, 784)
        Me.L_WEIGHT_BEFORE_LOSS.Size = New System.Drawing.Size(150, 22)
        Me.L_WEIGHT_BEFORE_LOSS.Name = "L_WEIGHT_BEFORE_LOSS"
        Me.L_WEIGHT_BEFORE_LOSS.Text = "WEIGHT BEFORE LOSS"
        '
        'T_WEIGHT_BEFORE_LOSS_A
        '
        Me.T_WEIGHT_BEFORE_LOSS_A.Location = New System.Drawing.Point(168, 784)
        Me.T_WEIGHT_BEFORE_LOSS_A.Size = New System.Drawing.Size(150, 24)
        Me.T_WEIGHT_BEFORE_LOSS_A.Name = "T_WEIGHT_BEFORE_LOSS_A"
        '
        'B_Gold_Details
        '
        Me.B_Gold_Details.Location = New System.Drawing.Point(326, 784)
        Me.B_Gold_Details.Size = New System.Drawing.Size(150, 34)
        Me.B_Gold_Details.Name = "B_Gold_Details"
        Me.B_Gold_Details.Text = "Gold Details"
        '
        'L_Total_Services
        '
        Me.L_Total_Services.Location = New System.Drawing.Point(484, 784)
        Me.L_Total_Services.Size = New System.Drawing.Size(150, 22)
        Me.L_Total_Services.Name = "L_Total_Services"
        Me.L_Total_Services.Text = "Total Services"
        '
        'CB_Hide_Weight
        '
        Me.CB_Hide_Weight.Location = New System.Drawing.Point(642, 784)
        Me.CB_Hide_Weight.Size = New System.Drawing.Size(150, 24)
        Me.CB_Hide_Weight.Name = "CB_Hide_Weight"
        Me.CB_Hide_Weight.Text = "Hide Weight"
        '
        'CB_Hide_Price_On_Label
        '
        Me.CB_Hide_Price_On_Label.Location = New System.Drawing.Point(800, 784)
        Me.CB_Hide_Price_On_Label.Size = New System.Drawing.Size(150, 24)
        Me.CB_Hide_Price_On_Label.Name = "CB_Hide_Price_On_Label"
        Me.CB_Hide_Price_On_Label.Text = "Hide Price On Label"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(800, 42)
        Me.Panel1.Size = New System.Drawing.Size(200, 60)
        Me.Panel1.Name = "Panel1"
        '
        'L_TECHNICAL_IMAGE
        '
        Me.L_TECHNICAL_IMAGE.Location = New System.Drawing.Point(958, 784)
        Me.L_TECHNICAL_IMAGE.Size = New System.Drawing.Size(150, 22)
        Me.L_TECHNICAL_IMAGE.Name = "L_TECHNICAL_IMAGE"
        Me.L_TECHNICAL_IMAGE.Text = "TECHNICAL IMAGE"
        '
        'PB_Gallery2
        '
        Me.PB_Gallery2.Location = New System.Drawing.Point(10, 826)
        Me.PB_Gallery2.Size = New System.Drawing.Size(150, 120)
        Me.PB_Gallery2.Name = "PB_Gallery2"
        '
        'BP_Upload_Image2
        '
        Me.BP_Upload_Image2.Location = New System.Drawing.Point(168, 826)
        Me.BP_Upload_Image2.Size = New System.Drawing.Size(150, 34)
        Me.BP_Upload_Image2.Name = "BP_Upload_Image2"
        Me.BP_Upload_Image2.Text = "Upload Image2"
        '
        'BP_Capture_Image2
        '
        Me.BP_Capture_Image2.Location = New System.Drawing.Point(326, 826)
        Me.BP_Capture_Image2.Size = New System.Drawing.Size(150, 34)
        Me.BP_Capture_Image2.Name = "BP_Capture_Image2"
        Me.BP_Capture_Image2.Text = "Capture Image2"
        '
        'L_LOSS_PROD_A
        '
        Me.L_LOSS_PROD_A.Location = New System.Drawing.Point(484, 826)
        Me.L_LOSS_PROD_A.Size = New System.Drawing.Size(150, 22)
        Me.L_LOSS_PROD_A.Name = "L_LOSS_PROD_A"
        Me.L_LOSS_PROD_A.Text = "LOSS PROD A"
        '
        'T_LOSS_PROD_A
        '
        Me.T_LOSS_PROD_A.Location = New System.Drawing.Point(642, 826)
        Me.T_LOSS_PROD_A.Size = New System.Drawing.Size(150, 24)
        Me.T_LOSS_PROD_A.Name = "T_LOSS_PROD_A"
        '
        'CB_Origin
        '
        Me.CB_Origin.Location = New System.Drawing.Point(800, 826)
        Me.CB_Origin.Size = New System.Drawing.Size(150, 24)
        Me.CB_Origin.Name = "CB_Origin"
        '
        'L_ORIGIN
        '
        Me.L_ORIGIN.Location = New System.Drawing.Point(958, 826)
        Me.L_ORIGIN.Size = New System.Drawing.Size(150, 22)
        Me.L_ORIGIN.Name = "L_ORIGIN"
        Me.L_ORIGIN.Text = "ORIGIN"
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.Location = New System.Drawing.Point(10, 954)
        Me.BP_Load_Client.Size = New System.Drawing.Size(150, 34)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Text = "Load Client"
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.Location = New System.Drawing.Point(168, 954)
        Me.BP_Capture_Image.Size = New System.Drawing.Size(150, 34)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Text = "Capture Image"
        '
        'T_Loss_Percentage_A
        '
        Me.T_Loss_Percentage_A.Location = New System.Drawing.Point(326, 954)
        Me.T_Loss_Percentage_A.Size = New System.Drawing.Size(150, 24)
        Me.T_Loss_Percentage_A.Name = "T_Loss_Percentage_A"
        '
        'L_Loss_Percentage_A
        '
        Me.L_Loss_Percentage_A.Location = New System.Drawing.Point(484, 954)
        Me.L_Loss_Percentage_A.Size = New System.Drawing.Size(150, 22)
        Me.L_Loss_Percentage_A.Name = "L_Loss_Percentage_A"
        Me.L_Loss_Percentage_A.Text = "Loss Percentage A"
        '
        'T_Qty
        '
        Me.T_Qty.Location = New System.Drawing.Point(642, 954)
        Me.T_Qty.Size = New System.Drawing.Size(150, 24)
        Me.T_Qty.Name = "T_Qty"
        '
        'L_Qty
        '
        Me.L_Qty.Location = New System.Drawing.Point(800, 954)
        Me.L_Qty.Size = New System.Drawing.Size(150, 22)
        Me.L_Qty.Name = "L_Qty"
        Me.L_Qty.Text = "Qty"
        '
        'T_Supplier_Invoice_Number
        '
        Me.T_Supplier_Invoice_Number.Location = New System.Drawing.Point(958, 954)
        Me.T_Supplier_Invoice_Number.Size = New System.Drawing.Size(150, 24)
        Me.T_Supplier_Invoice_Number.Name = "T_Supplier_Invoice_Number"
        '
        'L_Supplier_Invoice_Number
        '
        Me.L_Supplier_Invoice_Number.Location = New System.Drawing.Point(10, 996)
        Me.L_Supplier_Invoice_Number.Size = New System.Drawing.Size(150, 22)
        Me.L_Supplier_Invoice_Number.Name = "L_Supplier_Invoice_Number"
        Me.L_Supplier_Invoice_Number.Text = "Supplier Invoice Number"
        '
        'DG
        '
        Me.DG.Location = New System.Drawing.Point(10, 1722)
        Me.DG.Size = New System.Drawing.Size(600, 220)
        Me.DG.Name = "DG"
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.Location = New System.Drawing.Point(168, 996)
        Me.BP_Upload_Image.Size = New System.Drawing.Size(150, 34)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Text = "Upload Image"
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.Location = New System.Drawing.Point(326, 996)
        Me.PB_Gallery1.Size = New System.Drawing.Size(150, 120)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        '
        'CB_Stock_Type_A
        '
        Me.CB_Stock_Type_A.Location = New System.Drawing.Point(484, 996)
        Me.CB_Stock_Type_A.Size = New System.Drawing.Size(150, 24)
        Me.CB_Stock_Type_A.Name = "CB_Stock_Type_A"
        Me.CB_Stock_Type_A.Items.AddRange(New Object() {"9K", "14K", "18K", "21K", "22K", "24K", "Silver"})
        '
        'L_Stock_Type_A
        '
        Me.L_Stock_Type_A.Location = New System.Drawing.Point(642, 996)
        Me.L_Stock_Type_A.Size = New System.Drawing.Size(150, 22)
        Me.L_Stock_Type_A.Name = "L_Stock_Type_A"
        Me.L_Stock_Type_A.Text = "Stock Type A"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.Location = New System.Drawing.Point(800, 996)
        Me.CB_SIZE.Size = New System.Drawing.Size(150, 24)
        Me.CB_SIZE.Name = "CB_SIZE"
        '
        'L_Color
        '
        Me.L_Color.Location = New System.Drawing.Point(958, 996)
        Me.L_Color.Size = New System.Drawing.Size(150, 22)
        Me.L_Color.Name = "L_Color"
        Me.L_Color.Text = "Color"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.Location = New System.Drawing.Point(10, 1124)
        Me.CB_COLOR.Size = New System.Drawing.Size(150, 24)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Items.AddRange(New Object() {"White", "Gold", "Pink", "2 Colors", "3 Colors"})
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(618, 1722)
        Me.DataGridView1.Size = New System.Drawing.Size(600, 220)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'L_Entry_Date
        '
        Me.L_Entry_Date.Location = New System.Drawing.Point(168, 1124)
        Me.L_Entry_Date.Size = New System.Drawing.Size(150, 22)
        Me.L_Entry_Date.Name = "L_Entry_Date"
        Me.L_Entry_Date.Text = "Entry Date"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(326, 1124)
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(150, 24)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        '
        'T_PO_ID
        '
        Me.T_PO_ID.Location = New System.Drawing.Point(484, 1124)
        Me.T_PO_ID.Size = New System.Drawing.Size(150, 24)
        Me.T_PO_ID.Name = "T_PO_ID"
        Me.T_PO_ID.ReadOnly = True
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Location = New System.Drawing.Point(642, 1124)
        Me.T_Ref_Number.Size = New System.Drawing.Size(150, 24)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        '
        'L_PO_ID
        '
        Me.L_PO_ID.Location = New System.Drawing.Point(800, 1124)
        Me.L_PO_ID.Size = New System.Drawing.Size(150, 22)
        Me.L_PO_ID.Name = "L_PO_ID"
        Me.L_PO_ID.Text = "PO ID"
        '
        'L_Reference
        '
        Me.L_Reference.Location = New System.Drawing.Point(958, 1124)
        Me.L_Reference.Size = New System.Drawing.Size(150, 22)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Text = "REF#"
        '
        'L_Size
        '
        Me.L_Size.Location = New System.Drawing.Point(10, 1156)
        Me.L_Size.Size = New System.Drawing.Size(150, 22)
        Me.L_Size.Name = "L_Size"
        Me.L_Size.Text = "Size"
        '
        'T_Weight_Gold_A
        '
        Me.T_Weight_Gold_A.Location = New System.Drawing.Point(168, 1156)
        Me.T_Weight_Gold_A.Size = New System.Drawing.Size(150, 24)
        Me.T_Weight_Gold_A.Name = "T_Weight_Gold_A"
        '
        'L_Weight_Gold_A
        '
        Me.L_Weight_Gold_A.Location = New System.Drawing.Point(326, 1156)
        Me.L_Weight_Gold_A.Size = New System.Drawing.Size(150, 22)
        Me.L_Weight_Gold_A.Name = "L_Weight_Gold_A"
        Me.L_Weight_Gold_A.Text = "Weight Gold A"
        '
        'T_Description
        '
        Me.T_Description.Location = New System.Drawing.Point(484, 1156)
        Me.T_Description.Size = New System.Drawing.Size(150, 24)
        Me.T_Description.Name = "T_Description"
        '
        'L_Description
        '
        Me.L_Description.Location = New System.Drawing.Point(642, 1156)
        Me.L_Description.Size = New System.Drawing.Size(150, 22)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Text = "Description"
        '
        'CB_Category
        '
        Me.CB_Category.Location = New System.Drawing.Point(800, 1156)
        Me.CB_Category.Size = New System.Drawing.Size(150, 24)
        Me.CB_Category.Name = "CB_Category"
        '
        'L_CATEGORY
        '
        Me.L_CATEGORY.Location = New System.Drawing.Point(958, 1156)
        Me.L_CATEGORY.Size = New System.Drawing.Size(150, 22)
        Me.L_CATEGORY.Name = "L_CATEGORY"
        Me.L_CATEGORY.Text = "CATEGORY"
        '
        'DG_Temp
        '
        Me.DG_Temp.Location = New System.Drawing.Point(10, 1950)
        Me.DG_Temp.Size = New System.Drawing.Size(600, 220)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.Location = New System.Drawing.Point(10, 1188)
        Me.T_Supplier_Name.Size = New System.Drawing.Size(150, 24)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        '
        'L_MarginProfit
        '
        Me.L_MarginProfit.Location = New System.Drawing.Point(168, 1188)
        Me.L_MarginProfit.Size = New System.Drawing.Size(150, 22)
        Me.L_MarginProfit.Name = "L_MarginProfit"
        Me.L_MarginProfit.Text = "% MARGIN PROFIT"
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(10, 42)
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.ReadOnly = True
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(168, 42)
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        '
        'L_P_Total_Cost
        '
        Me.L_P_Total_Cost.Location = New System.Drawing.Point(326, 1188)
        Me.L_P_Total_Cost.Size = New System.Drawing.Size(150, 22)
        Me.L_P_Total_Cost.Name = "L_P_Total_Cost"
        Me.L_P_Total_Cost.Text = "P Total Cost"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(326, 42)
        Me.Label72.Size = New System.Drawing.Size(150, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Overall Cost$"
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(484, 42)
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        '
        'L_STONES
        '
        Me.L_STONES.Location = New System.Drawing.Point(484, 1188)
        Me.L_STONES.Size = New System.Drawing.Size(150, 22)
        Me.L_STONES.Name = "L_STONES"
        Me.L_STONES.Text = "STONES"
        '
        'L_LABOR
        '
        Me.L_LABOR.Location = New System.Drawing.Point(642, 1188)
        Me.L_LABOR.Size = New System.Drawing.Size(150, 22)
        Me.L_LABOR.Name = "L_LABOR"
        Me.L_LABOR.Text = "LABOR"
        '
        'T_P_Total_Labor
        '
        Me.T_P_Total_Labor.Location = New System.Drawing.Point(642, 42)
        Me.T_P_Total_Labor.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Labor.Name = "T_P_Total_Labor"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(618, 1950)
        Me.Panel3.Size = New System.Drawing.Size(328, 64)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Controls.Add(Me.T_Tagged_Weight_B)
        Me.Panel3.Controls.Add(Me.T_Tagged_Weight_A)
        '
        'T_Tagged_Weight_B
        '
        Me.T_Tagged_Weight_B.Location = New System.Drawing.Point(10, 10)
        Me.T_Tagged_Weight_B.Size = New System.Drawing.Size(150, 24)
        Me.T_Tagged_Weight_B.Name = "T_Tagged_Weight_B"
        '
        'T_Tagged_Weight_A
        '
        Me.T_Tagged_Weight_A.Location = New System.Drawing.Point(168, 10)
        Me.T_Tagged_Weight_A.Size = New System.Drawing.Size(150, 24)
        Me.T_Tagged_Weight_A.Name = "T_Tagged_Weight_A"
        '
        'L_Tagged_Weight_A
        '
        Me.L_Tagged_Weight_A.Location = New System.Drawing.Point(800, 1188)
        Me.L_Tagged_Weight_A.Size = New System.Drawing.Size(150, 22)
        Me.L_Tagged_Weight_A.Name = "L_Tagged_Weight_A"
        Me.L_Tagged_Weight_A.Text = "Tagged Weight A"
        '
        'T_P_Equivalent_Silver_952
        '
        Me.T_P_Equivalent_Silver_952.Location = New System.Drawing.Point(958, 1188)
        Me.T_P_Equivalent_Silver_952.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Silver_952.Name = "T_P_Equivalent_Silver_952"
        '
        'L_P_Equivalent_Silver_952
        '
        Me.L_P_Equivalent_Silver_952.Location = New System.Drawing.Point(10, 1220)
        Me.L_P_Equivalent_Silver_952.Size = New System.Drawing.Size(150, 22)
        Me.L_P_Equivalent_Silver_952.Name = "L_P_Equivalent_Silver_952"
        Me.L_P_Equivalent_Silver_952.Text = "P Equivalent Silver 952"
        '
        'T_P_Equivalent_Gold_18K
        '
        Me.T_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(168, 1220)
        Me.T_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Gold_18K.Name = "T_P_Equivalent_Gold_18K"
        '
        'L_P_Equivalent_Gold_18K
        '
        Me.L_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(326, 1220)
        Me.L_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(150, 22)
        Me.L_P_Equivalent_Gold_18K.Name = "L_P_Equivalent_Gold_18K"
        Me.L_P_Equivalent_Gold_18K.Text = "P Equivalent Gold 18K"
        '
        'L_P_Selling_Price
        '
        Me.L_P_Selling_Price.Location = New System.Drawing.Point(484, 1220)
        Me.L_P_Selling_Price.Size = New System.Drawing.Size(150, 22)
        Me.L_P_Selling_Price.Name = "L_P_Selling_Price"
        Me.L_P_Selling_Price.Text = "P Selling Price"
        '
        'T_P_Selling_Price
        '
        Me.T_P_Selling_Price.Location = New System.Drawing.Point(642, 1220)
        Me.T_P_Selling_Price.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Selling_Price.Name = "T_P_Selling_Price"
        '
        'T_P_Margin_Profit
        '
        Me.T_P_Margin_Profit.Location = New System.Drawing.Point(800, 1220)
        Me.T_P_Margin_Profit.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Margin_Profit.Name = "T_P_Margin_Profit"
        '
        'CB_LOCATION
        '
        Me.CB_LOCATION.Location = New System.Drawing.Point(958, 1220)
        Me.CB_LOCATION.Size = New System.Drawing.Size(150, 24)
        Me.CB_LOCATION.Name = "CB_LOCATION"
        '
        'L_Location
        '
        Me.L_Location.Location = New System.Drawing.Point(10, 1252)
        Me.L_Location.Size = New System.Drawing.Size(150, 22)
        Me.L_Location.Name = "L_Location"
        Me.L_Location.Text = "Location"
        '
        'B_Add_To_Existing
        '
        Me.B_Add_To_Existing.Location = New System.Drawing.Point(168, 1252)
        Me.B_Add_To_Existing.Size = New System.Drawing.Size(150, 34)
        Me.B_Add_To_Existing.Name = "B_Add_To_Existing"
        Me.B_Add_To_Existing.Text = "Add To Existing"
        '
        'CB_Brand
        '
        Me.CB_Brand.Location = New System.Drawing.Point(326, 1252)
        Me.CB_Brand.Size = New System.Drawing.Size(150, 24)
        Me.CB_Brand.Name = "CB_Brand"
        '
        'L_Brand
        '
        Me.L_Brand.Location = New System.Drawing.Point(484, 1252)
        Me.L_Brand.Size = New System.Drawing.Size(150, 22)
        Me.L_Brand.Name = "L_Brand"
        Me.L_Brand.Text = "Brand"
        '
        'CB_Group
        '
        Me.CB_Group.Location = New System.Drawing.Point(642, 1252)
        Me.CB_Group.Size = New System.Drawing.Size(150, 24)
        Me.CB_Group.Name = "CB_Group"
        '
        'L_Group
        '
        Me.L_Group.Location = New System.Drawing.Point(800, 1252)
        Me.L_Group.Size = New System.Drawing.Size(150, 22)
        Me.L_Group.Name = "L_Group"
        Me.L_Group.Text = "Group"
        '
        'T_Price_Per_Gram_18K
        '
        Me.T_Price_Per_Gram_18K.Location = New System.Drawing.Point(958, 1252)
        Me.T_Price_Per_Gram_18K.Size = New System.Drawing.Size(150, 24)
        Me.T_Price_Per_Gram_18K.Name = "T_Price_Per_Gram_18K"
        '
        'L_Price_Per_Gram_18K
        '
        Me.L_Price_Per_Gram_18K.Location = New System.Drawing.Point(10, 1294)
        Me.L_Price_Per_Gram_18K.Size = New System.Drawing.Size(150, 22)
        Me.L_Price_Per_Gram_18K.Name = "L_Price_Per_Gram_18K"
        Me.L_Price_Per_Gram_18K.Text = "Price Per Gram 18K"
        '
        'CB_Print_Data_Sheet
        '
        Me.CB_Print_Data_Sheet.Location = New System.Drawing.Point(168, 1294)
        Me.CB_Print_Data_Sheet.Size = New System.Drawing.Size(150, 24)
        Me.CB_Print_Data_Sheet.Name = "CB_Print_Data_Sheet"
        Me.CB_Print_Data_Sheet.Text = "Print Data Sheet"
        '
        'CB_Label2
        '
        Me.CB_Label2.Location = New System.Drawing.Point(326, 1294)
        Me.CB_Label2.Size = New System.Drawing.Size(150, 24)
        Me.CB_Label2.Name = "CB_Label2"
        Me.CB_Label2.Text = "Label Template 2"
        '
        'B_Cancel_Crop
        '
        Me.B_Cancel_Crop.Location = New System.Drawing.Point(484, 1294)
        Me.B_Cancel_Crop.Size = New System.Drawing.Size(150, 34)
        Me.B_Cancel_Crop.Name = "B_Cancel_Crop"
        Me.B_Cancel_Crop.Text = "Cancel"
        '
        'B_CROP
        '
        Me.B_CROP.Location = New System.Drawing.Point(642, 1294)
        Me.B_CROP.Size = New System.Drawing.Size(150, 34)
        Me.B_CROP.Name = "B_CROP"
        Me.B_CROP.Text = "Crop"
        '
        'B_Save_Crop
        '
        Me.B_Save_Crop.Location = New System.Drawing.Point(800, 1294)
        Me.B_Save_Crop.Size = New System.Drawing.Size(150, 34)
        Me.B_Save_Crop.Name = "B_Save_Crop"
        Me.B_Save_Crop.Text = "Save"
        '
        'B_Cancel_Crop2
        '
        Me.B_Cancel_Crop2.Location = New System.Drawing.Point(958, 1294)
        Me.B_Cancel_Crop2.Size = New System.Drawing.Size(150, 34)
        Me.B_Cancel_Crop2.Name = "B_Cancel_Crop2"
        Me.B_Cancel_Crop2.Text = "Cancel Crop2"
        '
        'B_CROP2
        '
        Me.B_CROP2.Location = New System.Drawing.Point(10, 1336)
        Me.B_CROP2.Size = New System.Drawing.Size(150, 34)
        Me.B_CROP2.Name = "B_CROP2"
        Me.B_CROP2.Text = "CROP2"
        '
        'B_Save_Crop2
        '
        Me.B_Save_Crop2.Location = New System.Drawing.Point(168, 1336)
        Me.B_Save_Crop2.Size = New System.Drawing.Size(150, 34)
        Me.B_Save_Crop2.Name = "B_Save_Crop2"
        Me.B_Save_Crop2.Text = "Save Crop2"
        '
        'T_Other4
        '
        Me.T_Other4.Location = New System.Drawing.Point(326, 1336)
        Me.T_Other4.Size = New System.Drawing.Size(150, 24)
        Me.T_Other4.Name = "T_Other4"
        '
        'L_Other4
        '
        Me.L_Other4.Location = New System.Drawing.Point(484, 1336)
        Me.L_Other4.Size = New System.Drawing.Size(150, 22)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Text = "Other4"
        '
        'L_Other3
        '
        Me.L_Other3.Location = New System.Drawing.Point(642, 1336)
        Me.L_Other3.Size = New System.Drawing.Size(150, 22)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.Location = New System.Drawing.Point(800, 1336)
        Me.CB_Other2.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other2.Name = "CB_Other2"
        '
        'L_Other2
        '
        Me.L_Other2.Location = New System.Drawing.Point(958, 1336)
        Me.L_Other2.Size = New System.Drawing.Size(150, 22)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.Location = New System.Drawing.Point(10, 1378)
        Me.CB_Other1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other1.Name = "CB_Other1"
        '
        'L_Other1
        '
        Me.L_Other1.Location = New System.Drawing.Point(168, 1378)
        Me.L_Other1.Size = New System.Drawing.Size(150, 22)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Text = "Other1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(326, 1378)
        Me.Button2.Size = New System.Drawing.Size(150, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "USE EXISTING BARCODE"
        '
        'CB_Other3
        '
        Me.CB_Other3.Location = New System.Drawing.Point(484, 1378)
        Me.CB_Other3.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other3.Name = "CB_Other3"
        '
        'Column2
        '
        Me.Column2.Name = "Column2"
        Me.Column2.HeaderText = "Image"
        Me.Column2.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        '
        'Column1
        '
        Me.Column1.Name = "Column1"
        Me.Column1.HeaderText = ""
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        '
        'Frm_Operations_PO_Diamond_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1268, 800)
        Me.Controls.Add(Me.T_Loss_Percentage_B)
        Me.Controls.Add(Me.L_Loss_Percentage_B)
        Me.Controls.Add(Me.CB_Stock_Type_B)
        Me.Controls.Add(Me.L_Stock_Type_B)
        Me.Controls.Add(Me.T_Weight_Gold_B)
        Me.Controls.Add(Me.L_Weight_Gold_B)
        Me.Controls.Add(Me.T_CS_Carat)
        Me.Controls.Add(Me.T_CS_Stone_Count)
        Me.Controls.Add(Me.L_CARAT_PART3)
        Me.Controls.Add(Me.L_CS_Stone_Count)
        Me.Controls.Add(Me.T_OD_Carat)
        Me.Controls.Add(Me.T_OD_Stone_Count)
        Me.Controls.Add(Me.L_OD_Carat)
        Me.Controls.Add(Me.L_OD_Stone_Count)
        Me.Controls.Add(Me.T_MD_Carat)
        Me.Controls.Add(Me.T_MD_Stone_Count)
        Me.Controls.Add(Me.L_MD_Carat)
        Me.Controls.Add(Me.L_MD_Stone_Count)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.Controls.Add(Me.T_Total_Cost)
        Me.Controls.Add(Me.L_TOTAL_COST)
        Me.Controls.Add(Me.L_Total_Qty)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.Controls.Add(Me.L_O1)
        Me.Controls.Add(Me.L_O2)
        Me.Controls.Add(Me.L_SETTINGS)
        Me.Controls.Add(Me.L_POLISH)
        Me.Controls.Add(Me.T_CS_Price_Carat)
        Me.Controls.Add(Me.T_OD_Price_Carat)
        Me.Controls.Add(Me.T_MD_Price_Carat)
        Me.Controls.Add(Me.L_MD_Price_Carat)
        Me.Controls.Add(Me.CB_Prefix1)
        Me.Controls.Add(Me.L_Prefix1)
        Me.Controls.Add(Me.CB_Prefix3)
        Me.Controls.Add(Me.L_PREFIX_3)
        Me.Controls.Add(Me.CB_Prefix2)
        Me.Controls.Add(Me.T_Prefix2)
        Me.Controls.Add(Me.BP_Import_Item)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.L_Remarks)
        Me.Controls.Add(Me.CB_Skip)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.P_S3)
        Me.Controls.Add(Me.T_CS_Specs)
        Me.Controls.Add(Me.L_CS_Specs)
        Me.Controls.Add(Me.P_S2)
        Me.Controls.Add(Me.T_OD_Specs)
        Me.Controls.Add(Me.L_OD_Specs)
        Me.Controls.Add(Me.P_S1)
        Me.Controls.Add(Me.T_MD_Specs)
        Me.Controls.Add(Me.L_MD_Specs)
        Me.Controls.Add(Me.T_Labor_Gram_B)
        Me.Controls.Add(Me.L_Labor_Gram_B)
        Me.Controls.Add(Me.T_Labor_Gram_A)
        Me.Controls.Add(Me.L_C_LABOR_G_A)
        Me.Controls.Add(Me.T_External_URL)
        Me.Controls.Add(Me.L_External_URL)
        Me.Controls.Add(Me.T_External_Ref_Number)
        Me.Controls.Add(Me.L_External_Ref_Number)
        Me.Controls.Add(Me.T_P_Equivalent_Platinum)
        Me.Controls.Add(Me.L_P_Equivalent_Platinum)
        Me.Controls.Add(Me.CB_Show_In_Catalog)
        Me.Controls.Add(Me.CB_Collection)
        Me.Controls.Add(Me.L_COLLECTION)
        Me.Controls.Add(Me.L_CS_Price_Carat)
        Me.Controls.Add(Me.L_OD_Price_Carat)
        Me.Controls.Add(Me.T_Variant_ID)
        Me.Controls.Add(Me.L_Variant_ID)
        Me.Controls.Add(Me.T_Product_ID)
        Me.Controls.Add(Me.L_WEBSITE_PRODUCT_ID)
        Me.Controls.Add(Me.PB_Shopify)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.L_O5)
        Me.Controls.Add(Me.T_P_Other5)
        Me.Controls.Add(Me.L_O4)
        Me.Controls.Add(Me.T_P_Other4)
        Me.Controls.Add(Me.L_O3)
        Me.Controls.Add(Me.T_P_Other3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.L_Supplier_Name)
        Me.Controls.Add(Me.L_Tagged_Weight_B)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.P_Loss)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.CB_Add_Cost_To_Supplier)
        Me.Controls.Add(Me.L_O7)
        Me.Controls.Add(Me.T_P_Other7)
        Me.Controls.Add(Me.L_O6)
        Me.Controls.Add(Me.T_P_Other6)
        Me.Controls.Add(Me.T_COST_MARGING_PERCENTAGE_INCREASE)
        Me.Controls.Add(Me.L_Margin_Increase)
        Me.Controls.Add(Me.T_P_TOTAL_COST_BEFORE_UPLIFT)
        Me.Controls.Add(Me.L_P_TOTAL_COST_BEFORE_UPLIFT)
        Me.Controls.Add(Me.P_Remarks)
        Me.Controls.Add(Me.P_External)
        Me.Controls.Add(Me.P_Website_Integration)
        Me.Controls.Add(Me.T_Default_Discount)
        Me.Controls.Add(Me.L_Default_Discount)
        Me.Controls.Add(Me.CB_PRINT)
        Me.Controls.Add(Me.L_Dimensions3)
        Me.Controls.Add(Me.T_Dimensions3)
        Me.Controls.Add(Me.L_Dimensions2)
        Me.Controls.Add(Me.T_Dimensions2)
        Me.Controls.Add(Me.L_Dimensions1)
        Me.Controls.Add(Me.T_Dimensions1)
        Me.Controls.Add(Me.BP_Carat_Import3)
        Me.Controls.Add(Me.BP_Carat_Import2)
        Me.Controls.Add(Me.BP_Carat_Import1)
        Me.Controls.Add(Me.B_Stone_Details)
        Me.Controls.Add(Me.T_Cost_Raw_Material)
        Me.Controls.Add(Me.L_Cost_Raw_Material)
        Me.Controls.Add(Me.T_P_Margin_Profit_WS)
        Me.Controls.Add(Me.T_P_Selling_Price_WS)
        Me.Controls.Add(Me.L_WS_SELLING)
        Me.Controls.Add(Me.L_WS_Margin)
        Me.Controls.Add(Me.P_Valuation)
        Me.Controls.Add(Me.T_Appraisal_Remarks)
        Me.Controls.Add(Me.L_Appraisal_Remarks)
        Me.Controls.Add(Me.T_Appraisal_Details)
        Me.Controls.Add(Me.L_Appraisal)
        Me.Controls.Add(Me.BP_Import_Weight_B)
        Me.Controls.Add(Me.L_Total_Carats)
        Me.Controls.Add(Me.L_Labor_Gram_A_Selling)
        Me.Controls.Add(Me.T_Labor_Gram_A_Selling)
        Me.Controls.Add(Me.L_Labor_Gram_B_Selling)
        Me.Controls.Add(Me.T_Labor_Gram_B_Selling)
        Me.Controls.Add(Me.L_LABOR_SELLING)
        Me.Controls.Add(Me.L_OVERALL_SELLING)
        Me.Controls.Add(Me.L_Stones_Selling)
        Me.Controls.Add(Me.L_Total_Selling)
        Me.Controls.Add(Me.P_Diamond_PO_Virtual_Cost)
        Me.Controls.Add(Me.T_Virtual_Cost_Price)
        Me.Controls.Add(Me.L_VIRTUAL_COST_PRICE)
        Me.Controls.Add(Me.T_Virtual_Cost_Price_Increase)
        Me.Controls.Add(Me.L_Virtual_Cost_Price_Increase)
        Me.Controls.Add(Me.T_GOLD_OUNCE)
        Me.Controls.Add(Me.L_GOLD_OUNCE)
        Me.Controls.Add(Me.L_Total_Stones)
        Me.Controls.Add(Me.L_WEIGHT_BEFORE_LOSS)
        Me.Controls.Add(Me.T_WEIGHT_BEFORE_LOSS_A)
        Me.Controls.Add(Me.B_Gold_Details)
        Me.Controls.Add(Me.L_Total_Services)
        Me.Controls.Add(Me.CB_Hide_Weight)
        Me.Controls.Add(Me.CB_Hide_Price_On_Label)
        Me.Controls.Add(Me.L_TECHNICAL_IMAGE)
        Me.Controls.Add(Me.PB_Gallery2)
        Me.Controls.Add(Me.BP_Upload_Image2)
        Me.Controls.Add(Me.BP_Capture_Image2)
        Me.Controls.Add(Me.L_LOSS_PROD_A)
        Me.Controls.Add(Me.T_LOSS_PROD_A)
        Me.Controls.Add(Me.CB_Origin)
        Me.Controls.Add(Me.L_ORIGIN)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.BP_Capture_Image)
        Me.Controls.Add(Me.T_Loss_Percentage_A)
        Me.Controls.Add(Me.L_Loss_Percentage_A)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.L_Qty)
        Me.Controls.Add(Me.T_Supplier_Invoice_Number)
        Me.Controls.Add(Me.L_Supplier_Invoice_Number)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.BP_Upload_Image)
        Me.Controls.Add(Me.PB_Gallery1)
        Me.Controls.Add(Me.CB_Stock_Type_A)
        Me.Controls.Add(Me.L_Stock_Type_A)
        Me.Controls.Add(Me.CB_SIZE)
        Me.Controls.Add(Me.L_Color)
        Me.Controls.Add(Me.CB_COLOR)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.L_Entry_Date)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_PO_ID)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.L_PO_ID)
        Me.Controls.Add(Me.L_Reference)
        Me.Controls.Add(Me.L_Size)
        Me.Controls.Add(Me.T_Weight_Gold_A)
        Me.Controls.Add(Me.L_Weight_Gold_A)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.L_Description)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.L_CATEGORY)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.L_MarginProfit)
        Me.Controls.Add(Me.L_P_Total_Cost)
        Me.Controls.Add(Me.L_STONES)
        Me.Controls.Add(Me.L_LABOR)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.L_Tagged_Weight_A)
        Me.Controls.Add(Me.T_P_Equivalent_Silver_952)
        Me.Controls.Add(Me.L_P_Equivalent_Silver_952)
        Me.Controls.Add(Me.T_P_Equivalent_Gold_18K)
        Me.Controls.Add(Me.L_P_Equivalent_Gold_18K)
        Me.Controls.Add(Me.L_P_Selling_Price)
        Me.Controls.Add(Me.T_P_Selling_Price)
        Me.Controls.Add(Me.T_P_Margin_Profit)
        Me.Controls.Add(Me.CB_LOCATION)
        Me.Controls.Add(Me.L_Location)
        Me.Controls.Add(Me.B_Add_To_Existing)
        Me.Controls.Add(Me.CB_Brand)
        Me.Controls.Add(Me.L_Brand)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.L_Group)
        Me.Controls.Add(Me.T_Price_Per_Gram_18K)
        Me.Controls.Add(Me.L_Price_Per_Gram_18K)
        Me.Controls.Add(Me.CB_Print_Data_Sheet)
        Me.Controls.Add(Me.CB_Label2)
        Me.Controls.Add(Me.B_Cancel_Crop)
        Me.Controls.Add(Me.B_CROP)
        Me.Controls.Add(Me.B_Save_Crop)
        Me.Controls.Add(Me.B_Cancel_Crop2)
        Me.Controls.Add(Me.B_CROP2)
        Me.Controls.Add(Me.B_Save_Crop2)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.L_Other4)
        Me.Controls.Add(Me.L_Other3)
        Me.Controls.Add(Me.CB_Other2)
        Me.Controls.Add(Me.L_Other2)
        Me.Controls.Add(Me.CB_Other1)
        Me.Controls.Add(Me.L_Other1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CB_Other3)
        Me.Name = "Frm_Operations_PO_Diamond_Item"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations PO Diamond Item"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Shopify, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.P_Diamond_PO_Virtual_Cost.ResumeLayout(False)
        Me.P_Valuation.ResumeLayout(False)
        Me.P_Website_Integration.ResumeLayout(False)
        Me.P_External.ResumeLayout(False)
        Me.P_Remarks.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.P_Loss.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.P_S1.ResumeLayout(False)
        Me.P_S2.ResumeLayout(False)
        Me.P_S3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
