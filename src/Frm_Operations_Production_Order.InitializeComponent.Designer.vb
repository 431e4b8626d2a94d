Partial Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.L_Ref_Number = New System.Windows.Forms.Label()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.L_Category = New System.Windows.Forms.Label()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.T_Notes = New System.Windows.Forms.TextBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.CB_Settle_PMT = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.CB_Product_Detail_Type = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.G_Tag = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Line6 = New System.Windows.Forms.TextBox()
        Me.T_Line5 = New System.Windows.Forms.TextBox()
        Me.T_Line4 = New System.Windows.Forms.TextBox()
        Me.T_Line3 = New System.Windows.Forms.TextBox()
        Me.T_Line2 = New System.Windows.Forms.TextBox()
        Me.T_Line1 = New System.Windows.Forms.TextBox()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.P_Detail_Options = New System.Windows.Forms.Panel()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_View = New System.Windows.Forms.Button()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Other = New System.Windows.Forms.RadioButton()
        Me.RB_Stones = New System.Windows.Forms.RadioButton()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.B_Delete_Update = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Barcode_Prefix = New System.Windows.Forms.TextBox()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Total_18K = New System.Windows.Forms.TextBox()
        Me.CB_Split_Charges = New System.Windows.Forms.CheckBox()
        Me.P_Split_Charges = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_995 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.P_Online_Status = New System.Windows.Forms.Panel()
        Me.P_RED_GREEN = New System.Windows.Forms.Panel()
        Me.CB_SMS_Notification = New System.Windows.Forms.CheckBox()
        Me.B_Post_Status = New System.Windows.Forms.Button()
        Me.CB_Email_Notification = New System.Windows.Forms.CheckBox()
        Me.DG_Status = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn2 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DTP_Expected_Delivery_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Status_Online = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.B_Update_Status_Online = New System.Windows.Forms.Button()
        Me.PB_QR_CODE = New System.Windows.Forms.PictureBox()
        Me.DG_Temp2 = New System.Windows.Forms.DataGridView()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_PO_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.B_Create_Product = New System.Windows.Forms.Button()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_Delete_Product = New System.Windows.Forms.Button()
        Me.T_Product_Filter = New System.Windows.Forms.TextBox()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.P_Product_Totals = New System.Windows.Forms.GroupBox()
        Me.L_MarginProfit = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.T_P_Overall_Cost = New System.Windows.Forms.TextBox()
        Me.T_P_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.T_P_Total_Diamond_Stones = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_P_Total_Other_Cost = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_P_Equivalent_Silver_925 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_P_Equivalent_Gold_18K = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_P_Selling_Price = New System.Windows.Forms.TextBox()
        Me.T_P_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_SO_Reference = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.B_Duplicate = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.T_Inv_Reference = New System.Windows.Forms.TextBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.CB_Fixed_Selling_Price = New System.Windows.Forms.CheckBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.CB_Send_Email = New System.Windows.Forms.CheckBox()
        Me.T_P_Equivalent_Platinum = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.P_SMS = New System.Windows.Forms.Panel()
        Me.RB_Total_Balance = New System.Windows.Forms.RadioButton()
        Me.RB_Pickup = New System.Windows.Forms.RadioButton()
        Me.CB_Post_Shopify = New System.Windows.Forms.CheckBox()
        Me.CB_Show_Catalog = New System.Windows.Forms.CheckBox()
        Me.T_P_Total_Labor_Selling = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_P_Overall_Selling = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Total_Weight = New System.Windows.Forms.TextBox()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_Used = New System.Windows.Forms.TextBox()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_Total_CT = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Gold_Weight_Filter = New System.Windows.Forms.TextBox()
        Me.B_Print_Prod_Sheet = New System.Windows.Forms.Button()
        Me.CB_Supplier_Filter = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Approval_Needed = New System.Windows.Forms.CheckBox()
        Me.B_PRINT = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.DG_JOBS = New System.Windows.Forms.DataGridView()
        Me.B_UPDATE_STATUS = New System.Windows.Forms.Button()
        Me.P_JOB_STATUS = New System.Windows.Forms.Panel()
        Me.DataGridViewButtonColumn3 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.CB_STATUS_JOB = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.B_CANCEL = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_TOTAL_JOBS_IN_HOURS = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_TOTAL_JOB_MINUTES = New System.Windows.Forms.TextBox()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_WEIGHT_BEFORE = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_WEIGHT_AFTER = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Description_Filter = New System.Windows.Forms.TextBox()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_JOBS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product.SuspendLayout()
        Me.G_Tag.SuspendLayout()
        Me.P_Detail_Options.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.P_Split_Charges.SuspendLayout()
        Me.P_Online_Status.SuspendLayout()
        Me.P_RED_GREEN.SuspendLayout()
        Me.P_Details.SuspendLayout()
        Me.P_Product_Totals.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        Me.TC_Production.SuspendLayout()
        Me.TP_Details.SuspendLayout()
        Me.P_SMS.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P_JOB_STATUS.SuspendLayout()
        Me.SuspendLayout()
        '
        'L_Ref_Number
        '
        Me.L_Ref_Number.Location = New System.Drawing.Point(10, 10)
        Me.L_Ref_Number.Size = New System.Drawing.Size(150, 22)
        Me.L_Ref_Number.Name = "L_Ref_Number"
        Me.L_Ref_Number.Text = "Barcode"
        '
        'T_Client_Name
        '
        Me.T_Client_Name.Location = New System.Drawing.Point(168, 10)
        Me.T_Client_Name.Size = New System.Drawing.Size(150, 24)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        '
        'CB_Category
        '
        Me.CB_Category.Location = New System.Drawing.Point(326, 10)
        Me.CB_Category.Size = New System.Drawing.Size(150, 24)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Items.AddRange(New Object() {"Repair Order", "Special Order"})
        '
        'L_Category
        '
        Me.L_Category.Location = New System.Drawing.Point(484, 10)
        Me.L_Category.Size = New System.Drawing.Size(150, 22)
        Me.L_Category.Name = "L_Category"
        Me.L_Category.Text = "Category"
        '
        'P_Product
        '
        Me.P_Product.Location = New System.Drawing.Point(10, 52)
        Me.P_Product.Size = New System.Drawing.Size(1138, 1028)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Controls.Add(Me.CB_Settle_PMT)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Controls.Add(Me.B_Add)
        Me.P_Product.Controls.Add(Me.CB_Product_Detail_Type)
        Me.P_Product.Controls.Add(Me.G_Tag)
        Me.P_Product.Controls.Add(Me.P_Detail_Options)
        Me.P_Product.Controls.Add(Me.Panel3)
        Me.P_Product.Controls.Add(Me.Label17)
        Me.P_Product.Controls.Add(Me.Label13)
        Me.P_Product.Controls.Add(Me.CB_Product)
        Me.P_Product.Controls.Add(Me.Label64)
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Controls.Add(Me.Label23)
        '
        'T_Notes
        '
        Me.T_Notes.Location = New System.Drawing.Point(10, 10)
        Me.T_Notes.Size = New System.Drawing.Size(150, 24)
        Me.T_Notes.Name = "T_Notes"
        Me.T_Notes.Multiline = True
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(168, 10)
        Me.Label104.Size = New System.Drawing.Size(150, 22)
        Me.Label104.Name = "Label104"
        Me.Label104.Text = "NOTES"
        '
        'CB_Settle_PMT
        '
        Me.CB_Settle_PMT.Location = New System.Drawing.Point(10, 10)
        Me.CB_Settle_PMT.Size = New System.Drawing.Size(150, 24)
        Me.CB_Settle_PMT.Name = "CB_Settle_PMT"
        Me.CB_Settle_PMT.Text = "Settle PMT"
        Me.CB_Settle_PMT.Checked = True
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.Location = New System.Drawing.Point(326, 10)
        Me.CB_Send_SMS.Size = New System.Drawing.Size(150, 24)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Text = "SMS"
        Me.CB_Send_SMS.Checked = True
        '
        'DG_Product_Details
        '
        Me.DG_Product_Details.Location = New System.Drawing.Point(168, 52)
        Me.DG_Product_Details.Size = New System.Drawing.Size(600, 220)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'B_Add
        '
        Me.B_Add.Location = New System.Drawing.Point(168, 10)
        Me.B_Add.Size = New System.Drawing.Size(150, 34)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Text = "ADD"
        '
        'CB_Product_Detail_Type
        '
        Me.CB_Product_Detail_Type.Location = New System.Drawing.Point(326, 10)
        Me.CB_Product_Detail_Type.Size = New System.Drawing.Size(150, 24)
        Me.CB_Product_Detail_Type.Name = "CB_Product_Detail_Type"
        Me.CB_Product_Detail_Type.Items.AddRange(New Object() {"Gold/Silver/Platinum", "White Diamond", "Black Diamond", "Colored Stone", "Labor", "Settings", "Polish", "Packaging", "Other"})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 10)
        Me.Label4.Size = New System.Drawing.Size(150, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "NOTES"
        '
        'G_Tag
        '
        Me.G_Tag.Location = New System.Drawing.Point(10, 280)
        Me.G_Tag.Size = New System.Drawing.Size(1118, 96)
        Me.G_Tag.Name = "G_Tag"
        Me.G_Tag.Controls.Add(Me.Label11)
        Me.G_Tag.Controls.Add(Me.Label14)
        Me.G_Tag.Controls.Add(Me.Label15)
        Me.G_Tag.Controls.Add(Me.T_Line6)
        Me.G_Tag.Controls.Add(Me.T_Line5)
        Me.G_Tag.Controls.Add(Me.T_Line4)
        Me.G_Tag.Controls.Add(Me.T_Line3)
        Me.G_Tag.Controls.Add(Me.T_Line2)
        Me.G_Tag.Controls.Add(Me.T_Line1)
        Me.G_Tag.Text = "TAG DETAILS"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 10)
        Me.Label11.Size = New System.Drawing.Size(150, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = " SELECT SUPPLIER"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(168, 10)
        Me.Label14.Size = New System.Drawing.Size(150, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "COLOR"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(326, 10)
        Me.Label15.Size = New System.Drawing.Size(150, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "CUT / SHAPE"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(642, 10)
        Me.Label10.Size = New System.Drawing.Size(150, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "LOSS %"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(800, 10)
        Me.Label9.Size = New System.Drawing.Size(150, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "WEIGHT"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(484, 10)
        Me.Label6.Size = New System.Drawing.Size(150, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "STOCK TYPE"
        '
        'T_Line6
        '
        Me.T_Line6.Location = New System.Drawing.Point(484, 10)
        Me.T_Line6.Size = New System.Drawing.Size(150, 24)
        Me.T_Line6.Name = "T_Line6"
        '
        'T_Line5
        '
        Me.T_Line5.Location = New System.Drawing.Point(642, 10)
        Me.T_Line5.Size = New System.Drawing.Size(150, 24)
        Me.T_Line5.Name = "T_Line5"
        '
        'T_Line4
        '
        Me.T_Line4.Location = New System.Drawing.Point(800, 10)
        Me.T_Line4.Size = New System.Drawing.Size(150, 24)
        Me.T_Line4.Name = "T_Line4"
        '
        'T_Line3
        '
        Me.T_Line3.Location = New System.Drawing.Point(958, 10)
        Me.T_Line3.Size = New System.Drawing.Size(150, 24)
        Me.T_Line3.Name = "T_Line3"
        '
        'T_Line2
        '
        Me.T_Line2.Location = New System.Drawing.Point(10, 42)
        Me.T_Line2.Size = New System.Drawing.Size(150, 24)
        Me.T_Line2.Name = "T_Line2"
        '
        'T_Line1
        '
        Me.T_Line1.Location = New System.Drawing.Point(168, 42)
        Me.T_Line1.Size = New System.Drawing.Size(150, 24)
        Me.T_Line1.Name = "T_Line1"
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(642, 10)
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(150, 24)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        '
        'P_Detail_Options
        '
        Me.P_Detail_Options.Location = New System.Drawing.Point(10, 384)
        Me.P_Detail_Options.Size = New System.Drawing.Size(200, 74)
        Me.P_Detail_Options.Name = "P_Detail_Options"
        Me.P_Detail_Options.Controls.Add(Me.B_View)
        '
        'B_Delete
        '
        Me.B_Delete.Location = New System.Drawing.Point(10, 10)
        Me.B_Delete.Size = New System.Drawing.Size(150, 34)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Text = "DELETE"
        '
        'B_View
        '
        Me.B_View.Location = New System.Drawing.Point(10, 10)
        Me.B_View.Size = New System.Drawing.Size(150, 34)
        Me.B_View.Name = "B_View"
        Me.B_View.Text = "VIEW"
        '
        'B_Save
        '
        Me.B_Save.Location = New System.Drawing.Point(10, 10)
        Me.B_Save.Size = New System.Drawing.Size(150, 34)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Text = "SAVE"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(218, 384)
        Me.Panel3.Size = New System.Drawing.Size(644, 74)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Controls.Add(Me.RB_Gold)
        Me.Panel3.Controls.Add(Me.RB_Other)
        Me.Panel3.Controls.Add(Me.RB_Stones)
        Me.Panel3.Controls.Add(Me.B_Load)
        '
        'RB_Gold
        '
        Me.RB_Gold.Location = New System.Drawing.Point(10, 10)
        Me.RB_Gold.Size = New System.Drawing.Size(150, 24)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Text = "GOLD"
        Me.RB_Gold.Checked = True
        '
        'RB_Other
        '
        Me.RB_Other.Location = New System.Drawing.Point(168, 10)
        Me.RB_Other.Size = New System.Drawing.Size(150, 24)
        Me.RB_Other.Name = "RB_Other"
        Me.RB_Other.Text = "OTHER"
        '
        'RB_Stones
        '
        Me.RB_Stones.Location = New System.Drawing.Point(326, 10)
        Me.RB_Stones.Size = New System.Drawing.Size(150, 24)
        Me.RB_Stones.Name = "RB_Stones"
        Me.RB_Stones.Text = "STONES"
        '
        'B_Load
        '
        Me.B_Load.Location = New System.Drawing.Point(484, 10)
        Me.B_Load.Size = New System.Drawing.Size(150, 34)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Text = "LOAD DETAILS"
        '
        'B_Delete_Update
        '
        Me.B_Delete_Update.Location = New System.Drawing.Point(168, 10)
        Me.B_Delete_Update.Size = New System.Drawing.Size(150, 34)
        Me.B_Delete_Update.Name = "B_Delete_Update"
        Me.B_Delete_Update.Text = "Delete Update"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(326, 10)
        Me.Label16.Size = New System.Drawing.Size(150, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "LABOR / G"
        '
        'T_Gold_Ounce
        '
        Me.T_Gold_Ounce.Location = New System.Drawing.Point(484, 10)
        Me.T_Gold_Ounce.Size = New System.Drawing.Size(150, 24)
        Me.T_Gold_Ounce.Name = "T_Gold_Ounce"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(958, 10)
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Image"
        '
        'T_Barcode_Prefix
        '
        Me.T_Barcode_Prefix.Location = New System.Drawing.Point(642, 10)
        Me.T_Barcode_Prefix.Size = New System.Drawing.Size(150, 24)
        Me.T_Barcode_Prefix.Name = "T_Barcode_Prefix"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.Location = New System.Drawing.Point(10, 42)
        Me.L_Warehouse.Size = New System.Drawing.Size(150, 22)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Text = "Warehouse"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.Location = New System.Drawing.Point(168, 42)
        Me.CB_Warehouse.Size = New System.Drawing.Size(150, 24)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 10)
        Me.Button1.Size = New System.Drawing.Size(150, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Text = "CLOSE"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(484, 10)
        Me.Label17.Size = New System.Drawing.Size(150, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = " SELECT SUPPLIER"
        '
        'T_Total_18K
        '
        Me.T_Total_18K.Location = New System.Drawing.Point(800, 10)
        Me.T_Total_18K.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_18K.Name = "T_Total_18K"
        '
        'CB_Split_Charges
        '
        Me.CB_Split_Charges.Location = New System.Drawing.Point(958, 10)
        Me.CB_Split_Charges.Size = New System.Drawing.Size(150, 24)
        Me.CB_Split_Charges.Name = "CB_Split_Charges"
        Me.CB_Split_Charges.Text = "Split Charges"
        '
        'P_Split_Charges
        '
        Me.P_Split_Charges.Location = New System.Drawing.Point(958, 178)
        Me.P_Split_Charges.Size = New System.Drawing.Size(200, 60)
        Me.P_Split_Charges.Name = "P_Split_Charges"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(168, 10)
        Me.Label18.Size = New System.Drawing.Size(150, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "TOTAL WEIGHT"
        '
        'T_Total_Gold_995
        '
        Me.T_Total_Gold_995.Location = New System.Drawing.Point(10, 52)
        Me.T_Total_Gold_995.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Gold_995.Name = "T_Total_Gold_995"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(168, 10)
        Me.Label21.Size = New System.Drawing.Size(150, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "TOTAL LABOR"
        '
        'T_Total_Money
        '
        Me.T_Total_Money.Location = New System.Drawing.Point(168, 52)
        Me.T_Total_Money.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Money.Name = "T_Total_Money"
        '
        'P_Online_Status
        '
        Me.P_Online_Status.Location = New System.Drawing.Point(10, 246)
        Me.P_Online_Status.Size = New System.Drawing.Size(200, 60)
        Me.P_Online_Status.Name = "P_Online_Status"
        '
        'P_RED_GREEN
        '
        Me.P_RED_GREEN.Location = New System.Drawing.Point(218, 246)
        Me.P_RED_GREEN.Size = New System.Drawing.Size(200, 60)
        Me.P_RED_GREEN.Name = "P_RED_GREEN"
        '
        'CB_SMS_Notification
        '
        Me.CB_SMS_Notification.Location = New System.Drawing.Point(326, 52)
        Me.CB_SMS_Notification.Size = New System.Drawing.Size(150, 24)
        Me.CB_SMS_Notification.Name = "CB_SMS_Notification"
        Me.CB_SMS_Notification.Text = "SMS"
        '
        'B_Post_Status
        '
        Me.B_Post_Status.Location = New System.Drawing.Point(484, 52)
        Me.B_Post_Status.Size = New System.Drawing.Size(150, 34)
        Me.B_Post_Status.Name = "B_Post_Status"
        Me.B_Post_Status.Text = "POST STATUS"
        '
        'CB_Email_Notification
        '
        Me.CB_Email_Notification.Location = New System.Drawing.Point(642, 52)
        Me.CB_Email_Notification.Size = New System.Drawing.Size(150, 24)
        Me.CB_Email_Notification.Name = "CB_Email_Notification"
        Me.CB_Email_Notification.Text = "EMAIL"
        '
        'DG_Status
        '
        Me.DG_Status.Location = New System.Drawing.Point(426, 246)
        Me.DG_Status.Size = New System.Drawing.Size(600, 220)
        Me.DG_Status.Name = "DG_Status"
        Me.DG_Status.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn2})
        Me.DG_Status.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Status.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DTP_Expected_Delivery_Date
        '
        Me.DTP_Expected_Delivery_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Expected_Delivery_Date.Location = New System.Drawing.Point(326, 42)
        Me.DTP_Expected_Delivery_Date.Size = New System.Drawing.Size(150, 24)
        Me.DTP_Expected_Delivery_Date.Name = "DTP_Expected_Delivery_Date"
        '
        'CB_Status_Online
        '
        Me.CB_Status_Online.Location = New System.Drawing.Point(800, 52)
        Me.CB_Status_Online.Size = New System.Drawing.Size(150, 24)
        Me.CB_Status_Online.Name = "CB_Status_Online"
        Me.CB_Status_Online.Text = "COMPLETE"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(484, 42)
        Me.Label26.Size = New System.Drawing.Size(150, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Expected Delivery Date"
        '
        'B_Update_Status_Online
        '
        Me.B_Update_Status_Online.Location = New System.Drawing.Point(168, 10)
        Me.B_Update_Status_Online.Size = New System.Drawing.Size(150, 34)
        Me.B_Update_Status_Online.Name = "B_Update_Status_Online"
        Me.B_Update_Status_Online.Text = "UPDATE ORDER"
        '
        'PB_QR_CODE
        '
        Me.PB_QR_CODE.Location = New System.Drawing.Point(800, 10)
        Me.PB_QR_CODE.Size = New System.Drawing.Size(150, 120)
        Me.PB_QR_CODE.Name = "PB_QR_CODE"
        '
        'DG_Temp2
        '
        Me.DG_Temp2.Location = New System.Drawing.Point(10, 474)
        Me.DG_Temp2.Size = New System.Drawing.Size(600, 220)
        Me.DG_Temp2.Name = "DG_Temp2"
        Me.DG_Temp2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.Location = New System.Drawing.Point(642, 42)
        Me.BP_Upload_Image.Size = New System.Drawing.Size(150, 34)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Text = "Upload Image"
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.Location = New System.Drawing.Point(800, 42)
        Me.PB_Gallery1.Size = New System.Drawing.Size(150, 120)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        '
        'T_PO_Number
        '
        Me.T_PO_Number.Location = New System.Drawing.Point(958, 42)
        Me.T_PO_Number.Size = New System.Drawing.Size(150, 24)
        Me.T_PO_Number.Name = "T_PO_Number"
        Me.T_PO_Number.Enabled = False
        Me.T_PO_Number.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 170)
        Me.Label3.Size = New System.Drawing.Size(150, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "PO#"
        '
        'T_Description
        '
        Me.T_Description.Location = New System.Drawing.Point(168, 170)
        Me.T_Description.Size = New System.Drawing.Size(150, 24)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Multiline = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(642, 10)
        Me.Label13.Size = New System.Drawing.Size(150, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "STONE NAME / TYPE"
        '
        'B_Create_Product
        '
        Me.B_Create_Product.Location = New System.Drawing.Point(326, 170)
        Me.B_Create_Product.Size = New System.Drawing.Size(150, 34)
        Me.B_Create_Product.Name = "B_Create_Product"
        Me.B_Create_Product.Text = "CREATE ORDER"
        '
        'BP_Capture_Image
        '
        Me.BP_Capture_Image.Location = New System.Drawing.Point(484, 170)
        Me.BP_Capture_Image.Size = New System.Drawing.Size(150, 34)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Text = "Capture Image"
        '
        'DG_Temp
        '
        Me.DG_Temp.Location = New System.Drawing.Point(326, 138)
        Me.DG_Temp.Size = New System.Drawing.Size(600, 220)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(958, 52)
        Me.Label8.Size = New System.Drawing.Size(150, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "PRODUCTION"
        '
        'B_Delete_Product
        '
        Me.B_Delete_Product.Location = New System.Drawing.Point(326, 10)
        Me.B_Delete_Product.Size = New System.Drawing.Size(150, 34)
        Me.B_Delete_Product.Name = "B_Delete_Product"
        Me.B_Delete_Product.Text = "DELETE"
        '
        'T_Product_Filter
        '
        Me.T_Product_Filter.Location = New System.Drawing.Point(642, 170)
        Me.T_Product_Filter.Size = New System.Drawing.Size(150, 24)
        Me.T_Product_Filter.Name = "T_Product_Filter"
        '
        'T_QTY
        '
        Me.T_QTY.Location = New System.Drawing.Point(800, 170)
        Me.T_QTY.Size = New System.Drawing.Size(150, 24)
        Me.T_QTY.Name = "T_QTY"
        '
        'CB_Product
        '
        Me.CB_Product.Location = New System.Drawing.Point(800, 10)
        Me.CB_Product.Size = New System.Drawing.Size(150, 24)
        Me.CB_Product.Name = "CB_Product"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(958, 170)
        Me.Label12.Size = New System.Drawing.Size(150, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "DIMENSIONS"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 212)
        Me.Label2.Size = New System.Drawing.Size(150, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Description"
        '
        'CB_Product_Status
        '
        Me.CB_Product_Status.Location = New System.Drawing.Point(484, 10)
        Me.CB_Product_Status.Size = New System.Drawing.Size(150, 24)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished - Sell", "Finished - Stock"})
        '
        'P_Details
        '
        Me.P_Details.Location = New System.Drawing.Point(10, 1088)
        Me.P_Details.Size = New System.Drawing.Size(1138, 408)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Controls.Add(Me.L_Ref_Number)
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.CB_Category)
        Me.P_Details.Controls.Add(Me.L_Category)
        Me.P_Details.Controls.Add(Me.Label10)
        Me.P_Details.Controls.Add(Me.Label9)
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.L_Warehouse)
        Me.P_Details.Controls.Add(Me.CB_Warehouse)
        Me.P_Details.Controls.Add(Me.DTP_Expected_Delivery_Date)
        Me.P_Details.Controls.Add(Me.Label26)
        Me.P_Details.Controls.Add(Me.BP_Upload_Image)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_PO_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.B_Create_Product)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.T_Product_Filter)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Controls.Add(Me.Panel1)
        Me.P_Details.Controls.Add(Me.BP_Load_Client)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.B_Back)
        Me.P_Details.Controls.Add(Me.Label30)
        Me.P_Details.Controls.Add(Me.Label34)
        Me.P_Details.Controls.Add(Me.CB_Collection)
        Me.P_Details.Controls.Add(Me.Label45)
        Me.P_Details.Enabled = False
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(958, 10)
        Me.Label64.Size = New System.Drawing.Size(150, 22)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Status"
        '
        'P_Product_Totals
        '
        Me.P_Product_Totals.Location = New System.Drawing.Point(10, 466)
        Me.P_Product_Totals.Size = New System.Drawing.Size(1118, 532)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Controls.Add(Me.T_Notes)
        Me.P_Product_Totals.Controls.Add(Me.Label104)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_SMS)
        Me.P_Product_Totals.Controls.Add(Me.Label6)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.P_Product_Totals.Controls.Add(Me.PB_QR_CODE)
        Me.P_Product_Totals.Controls.Add(Me.DG_Temp)
        Me.P_Product_Totals.Controls.Add(Me.Panel2)
        Me.P_Product_Totals.Controls.Add(Me.CB_Fixed_Selling_Price)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_Email)
        Me.P_Product_Totals.Controls.Add(Me.P_SMS)
        Me.P_Product_Totals.Controls.Add(Me.Label33)
        Me.P_Product_Totals.Text = "PRICING"
        '
        'L_MarginProfit
        '
        Me.L_MarginProfit.Location = New System.Drawing.Point(10, 94)
        Me.L_MarginProfit.Size = New System.Drawing.Size(150, 22)
        Me.L_MarginProfit.Name = "L_MarginProfit"
        Me.L_MarginProfit.Text = "MarginProfit"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(10, 366)
        Me.Panel2.Size = New System.Drawing.Size(960, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Controls.Add(Me.T_P_Overall_Cost)
        Me.Panel2.Controls.Add(Me.T_P_Total_Cost)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.T_P_Selling_Price)
        Me.Panel2.Controls.Add(Me.T_P_Margin_Profit)
        '
        'T_P_Overall_Cost
        '
        Me.T_P_Overall_Cost.Location = New System.Drawing.Point(10, 10)
        Me.T_P_Overall_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Overall_Cost.Name = "T_P_Overall_Cost"
        Me.T_P_Overall_Cost.ReadOnly = True
        '
        'T_P_Total_Cost
        '
        Me.T_P_Total_Cost.Location = New System.Drawing.Point(168, 10)
        Me.T_P_Total_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Cost.Name = "T_P_Total_Cost"
        Me.T_P_Total_Cost.ReadOnly = True
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(326, 10)
        Me.Label50.Size = New System.Drawing.Size(150, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "EQUIV WEIGHT (G)"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(326, 10)
        Me.Label72.Size = New System.Drawing.Size(150, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Supp (24K)"
        '
        'T_P_Total_Diamond_Stones
        '
        Me.T_P_Total_Diamond_Stones.Location = New System.Drawing.Point(484, 10)
        Me.T_P_Total_Diamond_Stones.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Diamond_Stones.Name = "T_P_Total_Diamond_Stones"
        Me.T_P_Total_Diamond_Stones.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(642, 10)
        Me.Label5.Size = New System.Drawing.Size(150, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "LABOR FIXED"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(326, 10)
        Me.Label49.Size = New System.Drawing.Size(150, 22)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "TOTAL SERVICES COST"
        '
        'T_P_Total_Other_Cost
        '
        Me.T_P_Total_Other_Cost.Location = New System.Drawing.Point(800, 10)
        Me.T_P_Total_Other_Cost.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Other_Cost.Name = "T_P_Total_Other_Cost"
        Me.T_P_Total_Other_Cost.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(10, 284)
        Me.Panel1.Size = New System.Drawing.Size(1118, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label50)
        Me.Panel1.Controls.Add(Me.T_P_Total_Diamond_Stones)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.T_P_Total_Other_Cost)
        Me.Panel1.Controls.Add(Me.T_P_Equivalent_Gold_18K)
        Me.Panel1.Controls.Add(Me.Label68)
        '
        'T_P_Equivalent_Silver_925
        '
        Me.T_P_Equivalent_Silver_925.Location = New System.Drawing.Point(168, 94)
        Me.T_P_Equivalent_Silver_925.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Silver_925.Name = "T_P_Equivalent_Silver_925"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(484, 10)
        Me.Label69.Size = New System.Drawing.Size(150, 22)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "EQUI SILVER 925"
        '
        'T_P_Equivalent_Gold_18K
        '
        Me.T_P_Equivalent_Gold_18K.Location = New System.Drawing.Point(958, 10)
        Me.T_P_Equivalent_Gold_18K.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Gold_18K.Name = "T_P_Equivalent_Gold_18K"
        Me.T_P_Equivalent_Gold_18K.ReadOnly = True
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(10, 42)
        Me.Label68.Size = New System.Drawing.Size(150, 22)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "EQUIV GOLD 18K"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(484, 10)
        Me.Label47.Size = New System.Drawing.Size(150, 22)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "SERVICE TYPE"
        '
        'T_P_Selling_Price
        '
        Me.T_P_Selling_Price.Location = New System.Drawing.Point(642, 10)
        Me.T_P_Selling_Price.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Selling_Price.Name = "T_P_Selling_Price"
        '
        'T_P_Margin_Profit
        '
        Me.T_P_Margin_Profit.Location = New System.Drawing.Point(800, 10)
        Me.T_P_Margin_Profit.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Margin_Profit.Name = "T_P_Margin_Profit"
        '
        'T_SO_Reference
        '
        Me.T_SO_Reference.Location = New System.Drawing.Point(642, 10)
        Me.T_SO_Reference.Size = New System.Drawing.Size(150, 24)
        Me.T_SO_Reference.Name = "T_SO_Reference"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(800, 10)
        Me.Label28.Size = New System.Drawing.Size(150, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "FILTER BY NAME/MOBILE"
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.Location = New System.Drawing.Point(958, 10)
        Me.T_Name_Mobile.Size = New System.Drawing.Size(150, 24)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        '
        'B_New
        '
        Me.B_New.Location = New System.Drawing.Point(10, 52)
        Me.B_New.Size = New System.Drawing.Size(150, 34)
        Me.B_New.Name = "B_New"
        Me.B_New.Text = "NEW"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(168, 52)
        Me.Label7.Size = New System.Drawing.Size(150, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Pending Production Orders"
        '
        'DG_Products
        '
        Me.DG_Products.Location = New System.Drawing.Point(10, 210)
        Me.DG_Products.Size = New System.Drawing.Size(600, 220)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'B_Search
        '
        Me.B_Search.Location = New System.Drawing.Point(326, 52)
        Me.B_Search.Size = New System.Drawing.Size(150, 34)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Text = "SEARCH"
        '
        'B_Duplicate
        '
        Me.B_Duplicate.Location = New System.Drawing.Point(484, 52)
        Me.B_Duplicate.Size = New System.Drawing.Size(150, 34)
        Me.B_Duplicate.Name = "B_Duplicate"
        Me.B_Duplicate.Text = "DUPLICATE ITEM"
        Me.B_Duplicate.Enabled = False
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(642, 52)
        Me.Label103.Size = New System.Drawing.Size(150, 22)
        Me.Label103.Name = "Label103"
        Me.Label103.Text = "FILTER BY INV REF#"
        '
        'T_Inv_Reference
        '
        Me.T_Inv_Reference.Location = New System.Drawing.Point(800, 52)
        Me.T_Inv_Reference.Size = New System.Drawing.Size(150, 24)
        Me.T_Inv_Reference.Name = "T_Inv_Reference"
        '
        'B_Close1
        '
        Me.B_Close1.Location = New System.Drawing.Point(958, 52)
        Me.B_Close1.Size = New System.Drawing.Size(150, 34)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Text = "CLOSE"
        '
        'TP_Summary
        '
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Controls.Add(Me.Button1)
        Me.TP_Summary.Controls.Add(Me.Label18)
        Me.TP_Summary.Controls.Add(Me.Label49)
        Me.TP_Summary.Controls.Add(Me.Label69)
        Me.TP_Summary.Controls.Add(Me.T_SO_Reference)
        Me.TP_Summary.Controls.Add(Me.Label28)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Controls.Add(Me.B_Search)
        Me.TP_Summary.Controls.Add(Me.B_Duplicate)
        Me.TP_Summary.Controls.Add(Me.Label103)
        Me.TP_Summary.Controls.Add(Me.T_Inv_Reference)
        Me.TP_Summary.Controls.Add(Me.B_Close1)
        Me.TP_Summary.Controls.Add(Me.Label22)
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.Label24)
        Me.TP_Summary.Controls.Add(Me.T_Total_Weight)
        Me.TP_Summary.Controls.Add(Me.Label25)
        Me.TP_Summary.Controls.Add(Me.T_Total_Gold_Used)
        Me.TP_Summary.Controls.Add(Me.Button2)
        Me.TP_Summary.Controls.Add(Me.Label27)
        Me.TP_Summary.Controls.Add(Me.CB_Employee)
        Me.TP_Summary.Controls.Add(Me.Label29)
        Me.TP_Summary.Controls.Add(Me.T_Total_CT)
        Me.TP_Summary.Controls.Add(Me.Label31)
        Me.TP_Summary.Controls.Add(Me.T_Gold_Weight_Filter)
        Me.TP_Summary.Controls.Add(Me.CB_Supplier_Filter)
        Me.TP_Summary.Controls.Add(Me.Label32)
        Me.TP_Summary.Controls.Add(Me.B_PRINT)
        Me.TP_Summary.Controls.Add(Me.Label35)
        Me.TP_Summary.Controls.Add(Me.Button4)
        Me.TP_Summary.Controls.Add(Me.Button3)
        Me.TP_Summary.Controls.Add(Me.Label38)
        Me.TP_Summary.Controls.Add(Me.T_Description_Filter)
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 94)
        Me.Label22.Size = New System.Drawing.Size(150, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "FILTER BY PO REF#"
        '
        'TC_Production
        '
        Me.TC_Production.Location = New System.Drawing.Point(10, 702)
        Me.TC_Production.Size = New System.Drawing.Size(1168, 1556)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        '
        'TP_Details
        '
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.B_Save)
        Me.TP_Details.Controls.Add(Me.B_Update_Status_Online)
        Me.TP_Details.Controls.Add(Me.B_Delete_Product)
        Me.TP_Details.Controls.Add(Me.CB_Product_Status)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Text = "Production Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        '
        'BP_Load_Client
        '
        Me.BP_Load_Client.Location = New System.Drawing.Point(168, 212)
        Me.BP_Load_Client.Size = New System.Drawing.Size(150, 34)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Text = "Load Client"
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.Location = New System.Drawing.Point(326, 94)
        Me.B_Print_Barcode.Size = New System.Drawing.Size(150, 34)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Text = "Print Barcode"
        '
        'CB_Fixed_Selling_Price
        '
        Me.CB_Fixed_Selling_Price.Location = New System.Drawing.Point(958, 10)
        Me.CB_Fixed_Selling_Price.Size = New System.Drawing.Size(150, 24)
        Me.CB_Fixed_Selling_Price.Name = "CB_Fixed_Selling_Price"
        Me.CB_Fixed_Selling_Price.Text = "FIXED SELLING PRICE"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Location = New System.Drawing.Point(326, 212)
        Me.T_Ref_Number.Size = New System.Drawing.Size(150, 24)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.ReadOnly = True
        '
        'CB_Send_Email
        '
        Me.CB_Send_Email.Location = New System.Drawing.Point(10, 138)
        Me.CB_Send_Email.Size = New System.Drawing.Size(150, 24)
        Me.CB_Send_Email.Name = "CB_Send_Email"
        Me.CB_Send_Email.Text = "PRINT PROD SHEET"
        Me.CB_Send_Email.Checked = True
        '
        'T_P_Equivalent_Platinum
        '
        Me.T_P_Equivalent_Platinum.Location = New System.Drawing.Point(484, 94)
        Me.T_P_Equivalent_Platinum.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Equivalent_Platinum.Name = "T_P_Equivalent_Platinum"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(168, 94)
        Me.Label19.Size = New System.Drawing.Size(150, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "TOTAL AFTER LOSS"
        '
        'P_SMS
        '
        Me.P_SMS.Location = New System.Drawing.Point(10, 438)
        Me.P_SMS.Size = New System.Drawing.Size(328, 64)
        Me.P_SMS.Name = "P_SMS"
        Me.P_SMS.Controls.Add(Me.RB_Total_Balance)
        Me.P_SMS.Controls.Add(Me.RB_Pickup)
        '
        'RB_Total_Balance
        '
        Me.RB_Total_Balance.Location = New System.Drawing.Point(10, 10)
        Me.RB_Total_Balance.Size = New System.Drawing.Size(150, 24)
        Me.RB_Total_Balance.Name = "RB_Total_Balance"
        Me.RB_Total_Balance.Text = "TOTAL / BAL"
        '
        'RB_Pickup
        '
        Me.RB_Pickup.Location = New System.Drawing.Point(168, 10)
        Me.RB_Pickup.Size = New System.Drawing.Size(150, 24)
        Me.RB_Pickup.Name = "RB_Pickup"
        Me.RB_Pickup.Text = "PICK UP"
        Me.RB_Pickup.Checked = True
        '
        'CB_Post_Shopify
        '
        Me.CB_Post_Shopify.Location = New System.Drawing.Point(642, 94)
        Me.CB_Post_Shopify.Size = New System.Drawing.Size(150, 24)
        Me.CB_Post_Shopify.Name = "CB_Post_Shopify"
        Me.CB_Post_Shopify.Text = "Post Shopify"
        '
        'CB_Show_Catalog
        '
        Me.CB_Show_Catalog.Location = New System.Drawing.Point(800, 94)
        Me.CB_Show_Catalog.Size = New System.Drawing.Size(150, 24)
        Me.CB_Show_Catalog.Name = "CB_Show_Catalog"
        Me.CB_Show_Catalog.Text = "Show Catalog"
        '
        'T_P_Total_Labor_Selling
        '
        Me.T_P_Total_Labor_Selling.Location = New System.Drawing.Point(958, 94)
        Me.T_P_Total_Labor_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Total_Labor_Selling.Name = "T_P_Total_Labor_Selling"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 136)
        Me.Label20.Size = New System.Drawing.Size(150, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "AVERAGE LOSS"
        '
        'T_P_Overall_Selling
        '
        Me.T_P_Overall_Selling.Location = New System.Drawing.Point(168, 136)
        Me.T_P_Overall_Selling.Size = New System.Drawing.Size(150, 24)
        Me.T_P_Overall_Selling.Name = "T_P_Overall_Selling"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 52)
        Me.Label23.Size = New System.Drawing.Size(150, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "SERVICE SELLING"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(326, 94)
        Me.Label24.Size = New System.Drawing.Size(150, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Total Weight"
        '
        'T_Total_Weight
        '
        Me.T_Total_Weight.Location = New System.Drawing.Point(484, 94)
        Me.T_Total_Weight.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Weight.Name = "T_Total_Weight"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(642, 94)
        Me.Label25.Size = New System.Drawing.Size(150, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Total Gold Used"
        '
        'T_Total_Gold_Used
        '
        Me.T_Total_Gold_Used.Location = New System.Drawing.Point(800, 94)
        Me.T_Total_Gold_Used.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_Gold_Used.Name = "T_Total_Gold_Used"
        '
        'B_Back
        '
        Me.B_Back.Location = New System.Drawing.Point(484, 212)
        Me.B_Back.Size = New System.Drawing.Size(150, 34)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Text = "Back"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(958, 94)
        Me.Button2.Size = New System.Drawing.Size(150, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "DASHBOARD"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(10, 136)
        Me.Label27.Size = New System.Drawing.Size(150, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "FILTER BY EMPLOYEE"
        '
        'CB_Employee
        '
        Me.CB_Employee.Location = New System.Drawing.Point(168, 136)
        Me.CB_Employee.Size = New System.Drawing.Size(150, 24)
        Me.CB_Employee.Name = "CB_Employee"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(326, 136)
        Me.Label29.Size = New System.Drawing.Size(150, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "Total CT Used"
        '
        'T_Total_CT
        '
        Me.T_Total_CT.Location = New System.Drawing.Point(484, 136)
        Me.T_Total_CT.Size = New System.Drawing.Size(150, 24)
        Me.T_Total_CT.Name = "T_Total_CT"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(642, 212)
        Me.Label30.Size = New System.Drawing.Size(150, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Select Client Name"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(642, 136)
        Me.Label31.Size = New System.Drawing.Size(150, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "FILTER BY INV GOLD WEIGHT"
        '
        'T_Gold_Weight_Filter
        '
        Me.T_Gold_Weight_Filter.Location = New System.Drawing.Point(800, 136)
        Me.T_Gold_Weight_Filter.Size = New System.Drawing.Size(150, 24)
        Me.T_Gold_Weight_Filter.Name = "T_Gold_Weight_Filter"
        '
        'B_Print_Prod_Sheet
        '
        Me.B_Print_Prod_Sheet.Location = New System.Drawing.Point(326, 136)
        Me.B_Print_Prod_Sheet.Size = New System.Drawing.Size(150, 34)
        Me.B_Print_Prod_Sheet.Name = "B_Print_Prod_Sheet"
        Me.B_Print_Prod_Sheet.Text = "Print Prod Sheet"
        '
        'CB_Supplier_Filter
        '
        Me.CB_Supplier_Filter.Location = New System.Drawing.Point(958, 136)
        Me.CB_Supplier_Filter.Size = New System.Drawing.Size(150, 24)
        Me.CB_Supplier_Filter.Name = "CB_Supplier_Filter"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 168)
        Me.Label32.Size = New System.Drawing.Size(150, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "FILTER BY SUPPLIER"
        '
        'CB_Approval_Needed
        '
        Me.CB_Approval_Needed.Location = New System.Drawing.Point(484, 136)
        Me.CB_Approval_Needed.Size = New System.Drawing.Size(150, 24)
        Me.CB_Approval_Needed.Name = "CB_Approval_Needed"
        Me.CB_Approval_Needed.Text = "Approval Needed"
        '
        'B_PRINT
        '
        Me.B_PRINT.Location = New System.Drawing.Point(168, 168)
        Me.B_PRINT.Size = New System.Drawing.Size(150, 34)
        Me.B_PRINT.Name = "B_PRINT"
        Me.B_PRINT.Text = "PRINT"
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(10, 2266)
        Me.Panel4.Size = New System.Drawing.Size(200, 60)
        Me.Panel4.Name = "Panel4"
        '
        'DG_JOBS
        '
        Me.DG_JOBS.Location = New System.Drawing.Point(218, 2266)
        Me.DG_JOBS.Size = New System.Drawing.Size(600, 220)
        Me.DG_JOBS.Name = "DG_JOBS"
        Me.DG_JOBS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn3})
        Me.DG_JOBS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_JOBS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'B_UPDATE_STATUS
        '
        Me.B_UPDATE_STATUS.Location = New System.Drawing.Point(642, 136)
        Me.B_UPDATE_STATUS.Size = New System.Drawing.Size(150, 34)
        Me.B_UPDATE_STATUS.Name = "B_UPDATE_STATUS"
        Me.B_UPDATE_STATUS.Text = "UPDATE STATUS"
        '
        'P_JOB_STATUS
        '
        Me.P_JOB_STATUS.Location = New System.Drawing.Point(826, 2266)
        Me.P_JOB_STATUS.Size = New System.Drawing.Size(200, 60)
        Me.P_JOB_STATUS.Name = "P_JOB_STATUS"
        '
        'CB_STATUS_JOB
        '
        Me.CB_STATUS_JOB.Location = New System.Drawing.Point(800, 136)
        Me.CB_STATUS_JOB.Size = New System.Drawing.Size(150, 24)
        Me.CB_STATUS_JOB.Name = "CB_STATUS_JOB"
        Me.CB_STATUS_JOB.Items.AddRange(New Object() {"Pending", "Finished"})
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(168, 138)
        Me.Label33.Size = New System.Drawing.Size(150, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "TOTAL COST"
        '
        'B_CANCEL
        '
        Me.B_CANCEL.Location = New System.Drawing.Point(958, 136)
        Me.B_CANCEL.Size = New System.Drawing.Size(150, 34)
        Me.B_CANCEL.Name = "B_CANCEL"
        Me.B_CANCEL.Text = "CANCEL"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(326, 168)
        Me.Label35.Size = New System.Drawing.Size(150, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "SELLING AMT/CT"
        '
        'T_TOTAL_JOBS_IN_HOURS
        '
        Me.T_TOTAL_JOBS_IN_HOURS.Location = New System.Drawing.Point(10, 178)
        Me.T_TOTAL_JOBS_IN_HOURS.Size = New System.Drawing.Size(150, 24)
        Me.T_TOTAL_JOBS_IN_HOURS.Name = "T_TOTAL_JOBS_IN_HOURS"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(800, 212)
        Me.Label34.Size = New System.Drawing.Size(150, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "CARAT"
        '
        'T_TOTAL_JOB_MINUTES
        '
        Me.T_TOTAL_JOB_MINUTES.Location = New System.Drawing.Point(168, 178)
        Me.T_TOTAL_JOB_MINUTES.Size = New System.Drawing.Size(150, 24)
        Me.T_TOTAL_JOB_MINUTES.Name = "T_TOTAL_JOB_MINUTES"
        '
        'CB_Collection
        '
        Me.CB_Collection.Location = New System.Drawing.Point(958, 212)
        Me.CB_Collection.Size = New System.Drawing.Size(150, 24)
        Me.CB_Collection.Name = "CB_Collection"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(10, 254)
        Me.Label45.Size = New System.Drawing.Size(150, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Collection"
        '
        'T_WEIGHT_BEFORE
        '
        Me.T_WEIGHT_BEFORE.Location = New System.Drawing.Point(326, 178)
        Me.T_WEIGHT_BEFORE.Size = New System.Drawing.Size(150, 24)
        Me.T_WEIGHT_BEFORE.Name = "T_WEIGHT_BEFORE"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(484, 178)
        Me.Label36.Size = New System.Drawing.Size(150, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "CLARITY"
        '
        'T_WEIGHT_AFTER
        '
        Me.T_WEIGHT_AFTER.Location = New System.Drawing.Point(642, 178)
        Me.T_WEIGHT_AFTER.Size = New System.Drawing.Size(150, 24)
        Me.T_WEIGHT_AFTER.Name = "T_WEIGHT_AFTER"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(800, 178)
        Me.Label37.Size = New System.Drawing.Size(150, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "PURCHASE AMT/CT"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(484, 168)
        Me.Button4.Size = New System.Drawing.Size(150, 34)
        Me.Button4.Name = "Button4"
        Me.Button4.Text = "My Report"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(642, 168)
        Me.Button3.Size = New System.Drawing.Size(150, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Text = "My Report2"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(800, 168)
        Me.Label38.Size = New System.Drawing.Size(150, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "FILTER BY DESCRIPTION"
        '
        'T_Description_Filter
        '
        Me.T_Description_Filter.Location = New System.Drawing.Point(958, 168)
        Me.T_Description_Filter.Size = New System.Drawing.Size(150, 24)
        Me.T_Description_Filter.Name = "T_Description_Filter"
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.HeaderText = "SELECT"
        Me.DataGridViewButtonColumn1.Text = "SELECT"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        '
        'DataGridViewButtonColumn2
        '
        Me.DataGridViewButtonColumn2.Name = "DataGridViewButtonColumn2"
        Me.DataGridViewButtonColumn2.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn2.Text = "SELECT"
        Me.DataGridViewButtonColumn2.UseColumnTextForButtonValue = True
        '
        'Column1
        '
        Me.Column1.Name = "Column1"
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        '
        'Column2
        '
        Me.Column2.Name = "Column2"
        Me.Column2.HeaderText = "Image"
        Me.Column2.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        '
        'DataGridViewButtonColumn3
        '
        Me.DataGridViewButtonColumn3.Name = "DataGridViewButtonColumn3"
        Me.DataGridViewButtonColumn3.HeaderText = "DELETE"
        Me.DataGridViewButtonColumn3.Text = "SELECT"
        Me.DataGridViewButtonColumn3.UseColumnTextForButtonValue = True
        '
        'Frm_Operations_Production_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1188, 800)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Delete_Update)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.T_Gold_Ounce)
        Me.Controls.Add(Me.T_Barcode_Prefix)
        Me.Controls.Add(Me.T_Total_18K)
        Me.Controls.Add(Me.CB_Split_Charges)
        Me.Controls.Add(Me.P_Split_Charges)
        Me.Controls.Add(Me.T_Total_Gold_995)
        Me.Controls.Add(Me.T_Total_Money)
        Me.Controls.Add(Me.P_Online_Status)
        Me.Controls.Add(Me.P_RED_GREEN)
        Me.Controls.Add(Me.CB_SMS_Notification)
        Me.Controls.Add(Me.B_Post_Status)
        Me.Controls.Add(Me.CB_Email_Notification)
        Me.Controls.Add(Me.DG_Status)
        Me.Controls.Add(Me.CB_Status_Online)
        Me.Controls.Add(Me.DG_Temp2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.L_MarginProfit)
        Me.Controls.Add(Me.T_P_Equivalent_Silver_925)
        Me.Controls.Add(Me.TC_Production)
        Me.Controls.Add(Me.B_Print_Barcode)
        Me.Controls.Add(Me.T_P_Equivalent_Platinum)
        Me.Controls.Add(Me.CB_Post_Shopify)
        Me.Controls.Add(Me.CB_Show_Catalog)
        Me.Controls.Add(Me.T_P_Total_Labor_Selling)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.T_P_Overall_Selling)
        Me.Controls.Add(Me.B_Print_Prod_Sheet)
        Me.Controls.Add(Me.CB_Approval_Needed)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.DG_JOBS)
        Me.Controls.Add(Me.B_UPDATE_STATUS)
        Me.Controls.Add(Me.P_JOB_STATUS)
        Me.Controls.Add(Me.CB_STATUS_JOB)
        Me.Controls.Add(Me.B_CANCEL)
        Me.Controls.Add(Me.T_TOTAL_JOBS_IN_HOURS)
        Me.Controls.Add(Me.T_TOTAL_JOB_MINUTES)
        Me.Controls.Add(Me.T_WEIGHT_BEFORE)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.T_WEIGHT_AFTER)
        Me.Controls.Add(Me.Label37)
        Me.Name = "Frm_Operations_Production_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Production Order"
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Status, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_JOBS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_JOB_STATUS.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.P_SMS.ResumeLayout(False)
        Me.TP_Details.ResumeLayout(False)
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Details.ResumeLayout(False)
        Me.P_RED_GREEN.ResumeLayout(False)
        Me.P_Online_Status.ResumeLayout(False)
        Me.P_Split_Charges.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.P_Detail_Options.ResumeLayout(False)
        Me.G_Tag.ResumeLayout(False)
        Me.P_Product.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
