Partial Class Frm_Operations_Gold_Silver_PO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Gold_Silver_PO))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.T_Other3 = New System.Windows.Forms.TextBox()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.CB_Label2 = New System.Windows.Forms.CheckBox()
        Me.B_Cancel_Crop = New System.Windows.Forms.Button()
        Me.B_CROP = New System.Windows.Forms.Button()
        Me.B_Save_Crop = New System.Windows.Forms.Button()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CB_LOCATION = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Profit_Increase = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.BP_Import_Item = New System.Windows.Forms.Button()
        Me.T_Default_Discount = New System.Windows.Forms.TextBox()
        Me.T_Model = New System.Windows.Forms.TextBox()
        Me.L_Default_Discount = New System.Windows.Forms.Label()
        Me.L_Model = New System.Windows.Forms.Label()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.L_Collection = New System.Windows.Forms.Label()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Show_In_Catalog = New System.Windows.Forms.CheckBox()
        Me.T_External_URL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.L_Estimated_Price = New System.Windows.Forms.Label()
        Me.BP_Capture_Image = New System.Windows.Forms.Button()
        Me.T_Labor_Selling_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.L_Selling_Price = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.L_Loss = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.T_Labor_Cost_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L_Cost = New System.Windows.Forms.Label()
        Me.T_Estimated_Selling_Price = New System.Windows.Forms.TextBox()
        Me.CB_Set_Pieces = New System.Windows.Forms.ComboBox()
        Me.L_Set_Pieces = New System.Windows.Forms.Label()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.L_Stock_Type = New System.Windows.Forms.Label()
        Me.T_Margin_Profit_Percentage = New System.Windows.Forms.TextBox()
        Me.L_MarginProfit = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.L_SellingPrice = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.L_CostPrice = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.L_Weight = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_Item_Type = New System.Windows.Forms.ComboBox()
        Me.L_Item_Type = New System.Windows.Forms.Label()
        Me.T_PO_ID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.T_Equivalent_Cost_Secondary_Currency = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Cost_Secondary = New System.Windows.Forms.Label()
        Me.T_Total_17K = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Total_16K = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Total_10K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_8K = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Total_Platinum = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_9K = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_24K = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Total_21K = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Total_22K = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Total_14K = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Silver = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Weight_Equivalent_995 = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Gold = New System.Windows.Forms.Label()
        Me.T_Total_Labor_Cost_Price = New System.Windows.Forms.TextBox()
        Me.L_Total_Labor_Cost = New System.Windows.Forms.Label()
        Me.T_Total_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_Supplier_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DG_Summary = New System.Windows.Forms.DataGridView()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_RefNum_Check = New System.Windows.Forms.Button()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.B_RefNumber_Get = New System.Windows.Forms.Button()
        Me.B_Existing_Barcode = New System.Windows.Forms.Button()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.CB_Add_Cost_To_Supplier = New System.Windows.Forms.CheckBox()
        Me.CB_PRINT = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.CB_Inventory = New System.Windows.Forms.CheckBox()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(178, 49)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 17)
        Me.Label2.TabIndex = 606
        Me.Label2.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(178, 67)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(280, 24)
        Me.CB_Category.TabIndex = 2
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1165, 17)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(38, 26)
        Me.DG_Temp.TabIndex = 604
        Me.DG_Temp.Visible = False
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(178, 21)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(280, 22)
        Me.T_Supplier_Name.TabIndex = 602
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Details.Controls.Add(Me.T_Other4)
        Me.P_Details.Controls.Add(Me.L_Other4)
        Me.P_Details.Controls.Add(Me.T_Other3)
        Me.P_Details.Controls.Add(Me.L_Other3)
        Me.P_Details.Controls.Add(Me.CB_Other2)
        Me.P_Details.Controls.Add(Me.L_Other2)
        Me.P_Details.Controls.Add(Me.CB_Other1)
        Me.P_Details.Controls.Add(Me.L_Other1)
        Me.P_Details.Controls.Add(Me.CB_Label2)
        Me.P_Details.Controls.Add(Me.B_Cancel_Crop)
        Me.P_Details.Controls.Add(Me.B_CROP)
        Me.P_Details.Controls.Add(Me.B_Save_Crop)
        Me.P_Details.Controls.Add(Me.CB_Group)
        Me.P_Details.Controls.Add(Me.Label29)
        Me.P_Details.Controls.Add(Me.CB_Brand)
        Me.P_Details.Controls.Add(Me.Label23)
        Me.P_Details.Controls.Add(Me.CB_LOCATION)
        Me.P_Details.Controls.Add(Me.Label22)
        Me.P_Details.Controls.Add(Me.CB_Origin)
        Me.P_Details.Controls.Add(Me.Label21)
        Me.P_Details.Controls.Add(Me.T_Profit_Increase)
        Me.P_Details.Controls.Add(Me.Label19)
        Me.P_Details.Controls.Add(Me.BP_Import_Item)
        Me.P_Details.Controls.Add(Me.T_Default_Discount)
        Me.P_Details.Controls.Add(Me.T_Model)
        Me.P_Details.Controls.Add(Me.L_Default_Discount)
        Me.P_Details.Controls.Add(Me.L_Model)
        Me.P_Details.Controls.Add(Me.CB_Collection)
        Me.P_Details.Controls.Add(Me.L_Collection)
        Me.P_Details.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.P_Details.Controls.Add(Me.CB_Show_In_Catalog)
        Me.P_Details.Controls.Add(Me.T_External_URL)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.T_External_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label7)
        Me.P_Details.Controls.Add(Me.T_Remarks)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.B_Add)
        Me.P_Details.Controls.Add(Me.L_Estimated_Price)
        Me.P_Details.Controls.Add(Me.BP_Capture_Image)
        Me.P_Details.Controls.Add(Me.T_Labor_Selling_Price_Fixed)
        Me.P_Details.Controls.Add(Me.L_Selling_Price)
        Me.P_Details.Controls.Add(Me.T_Loss_Percentage)
        Me.P_Details.Controls.Add(Me.L_Loss)
        Me.P_Details.Controls.Add(Me.T_Qty)
        Me.P_Details.Controls.Add(Me.T_Labor_Cost_Price_Fixed)
        Me.P_Details.Controls.Add(Me.Label20)
        Me.P_Details.Controls.Add(Me.L_Cost)
        Me.P_Details.Controls.Add(Me.T_Estimated_Selling_Price)
        Me.P_Details.Controls.Add(Me.CB_Set_Pieces)
        Me.P_Details.Controls.Add(Me.L_Set_Pieces)
        Me.P_Details.Controls.Add(Me.BP_Upload_Image)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.CB_Stock_Type)
        Me.P_Details.Controls.Add(Me.L_Stock_Type)
        Me.P_Details.Controls.Add(Me.T_Margin_Profit_Percentage)
        Me.P_Details.Controls.Add(Me.L_MarginProfit)
        Me.P_Details.Controls.Add(Me.CB_SIZE)
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.CB_COLOR)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.L_Reference)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.T_Labor_Selling_Price_USD)
        Me.P_Details.Controls.Add(Me.L_SellingPrice)
        Me.P_Details.Controls.Add(Me.T_Labor_Cost_Price_Usd)
        Me.P_Details.Controls.Add(Me.L_CostPrice)
        Me.P_Details.Controls.Add(Me.T_Weight)
        Me.P_Details.Controls.Add(Me.L_Weight)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Location = New System.Drawing.Point(8, 96)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1421, 269)
        Me.P_Details.TabIndex = 608
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(1260, 183)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(150, 22)
        Me.T_Other4.TabIndex = 18832
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(1260, 165)
        Me.L_Other4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(52, 17)
        Me.L_Other4.TabIndex = 18833
        Me.L_Other4.Text = "Other4"
        '
        'T_Other3
        '
        Me.T_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other3.ForeColor = System.Drawing.Color.Black
        Me.T_Other3.Location = New System.Drawing.Point(1259, 135)
        Me.T_Other3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other3.Name = "T_Other3"
        Me.T_Other3.Size = New System.Drawing.Size(150, 22)
        Me.T_Other3.TabIndex = 18830
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(1259, 117)
        Me.L_Other3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(52, 17)
        Me.L_Other3.TabIndex = 18831
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(1260, 85)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(149, 24)
        Me.CB_Other2.TabIndex = 18828
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(1259, 66)
        Me.L_Other2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(52, 17)
        Me.L_Other2.TabIndex = 18829
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(1259, 32)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other1.TabIndex = 18826
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(1259, 13)
        Me.L_Other1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(52, 17)
        Me.L_Other1.TabIndex = 18827
        Me.L_Other1.Text = "Other1"
        '
        'CB_Label2
        '
        Me.CB_Label2.BackColor = System.Drawing.Color.Gray
        Me.CB_Label2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Label2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Label2.ForeColor = System.Drawing.Color.White
        Me.CB_Label2.Location = New System.Drawing.Point(773, 234)
        Me.CB_Label2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Label2.Name = "CB_Label2"
        Me.CB_Label2.Size = New System.Drawing.Size(149, 28)
        Me.CB_Label2.TabIndex = 18786
        Me.CB_Label2.Text = "Label Template 2"
        Me.CB_Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Label2.UseVisualStyleBackColor = True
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
        Me.B_Cancel_Crop.Location = New System.Drawing.Point(548, 223)
        Me.B_Cancel_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Cancel_Crop.Name = "B_Cancel_Crop"
        Me.B_Cancel_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Cancel_Crop.TabIndex = 18825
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
        Me.B_CROP.Location = New System.Drawing.Point(548, 129)
        Me.B_CROP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_CROP.Name = "B_CROP"
        Me.B_CROP.Size = New System.Drawing.Size(58, 34)
        Me.B_CROP.TabIndex = 18824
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
        Me.B_Save_Crop.Location = New System.Drawing.Point(548, 176)
        Me.B_Save_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Save_Crop.Name = "B_Save_Crop"
        Me.B_Save_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Save_Crop.TabIndex = 18823
        Me.B_Save_Crop.Text = "Save"
        Me.B_Save_Crop.UseVisualStyleBackColor = False
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(774, 197)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(150, 24)
        Me.CB_Group.TabIndex = 18796
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(773, 178)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 14)
        Me.Label29.TabIndex = 18797
        Me.Label29.Text = "Item Group"
        '
        'CB_Brand
        '
        Me.CB_Brand.BackColor = System.Drawing.Color.White
        Me.CB_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Brand.ForeColor = System.Drawing.Color.Black
        Me.CB_Brand.FormattingEnabled = True
        Me.CB_Brand.Location = New System.Drawing.Point(614, 241)
        Me.CB_Brand.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Brand.Name = "CB_Brand"
        Me.CB_Brand.Size = New System.Drawing.Size(150, 24)
        Me.CB_Brand.TabIndex = 18794
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(613, 223)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 17)
        Me.Label23.TabIndex = 18795
        Me.Label23.Text = "Brand"
        '
        'CB_LOCATION
        '
        Me.CB_LOCATION.BackColor = System.Drawing.Color.White
        Me.CB_LOCATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_LOCATION.ForeColor = System.Drawing.Color.Black
        Me.CB_LOCATION.FormattingEnabled = True
        Me.CB_LOCATION.Location = New System.Drawing.Point(614, 197)
        Me.CB_LOCATION.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_LOCATION.Name = "CB_LOCATION"
        Me.CB_LOCATION.Size = New System.Drawing.Size(150, 24)
        Me.CB_LOCATION.TabIndex = 18792
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(613, 178)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(78, 17)
        Me.Label22.TabIndex = 18793
        Me.Label22.Text = "LOCATION"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(614, 141)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(150, 24)
        Me.CB_Origin.TabIndex = 18790
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(613, 122)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 17)
        Me.Label21.TabIndex = 18791
        Me.Label21.Text = "ORIGIN"
        '
        'T_Profit_Increase
        '
        Me.T_Profit_Increase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Profit_Increase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Profit_Increase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Profit_Increase.ForeColor = System.Drawing.Color.Black
        Me.T_Profit_Increase.Location = New System.Drawing.Point(954, 32)
        Me.T_Profit_Increase.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Profit_Increase.Name = "T_Profit_Increase"
        Me.T_Profit_Increase.Size = New System.Drawing.Size(93, 23)
        Me.T_Profit_Increase.TabIndex = 18788
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(954, 13)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 17)
        Me.Label19.TabIndex = 18789
        Me.Label19.Text = "PROFIT"
        '
        'BP_Import_Item
        '
        Me.BP_Import_Item.BackColor = System.Drawing.Color.White
        Me.BP_Import_Item.BackgroundImage = CType(resources.GetObject("BP_Import_Item.BackgroundImage"), System.Drawing.Image)
        Me.BP_Import_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Import_Item.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BP_Import_Item.FlatAppearance.BorderSize = 0
        Me.BP_Import_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Import_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Import_Item.ForeColor = System.Drawing.Color.White
        Me.BP_Import_Item.Location = New System.Drawing.Point(223, 22)
        Me.BP_Import_Item.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Import_Item.Name = "BP_Import_Item"
        Me.BP_Import_Item.Size = New System.Drawing.Size(27, 32)
        Me.BP_Import_Item.TabIndex = 18787
        Me.BP_Import_Item.UseVisualStyleBackColor = False
        '
        'T_Default_Discount
        '
        Me.T_Default_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Discount.Location = New System.Drawing.Point(11, 236)
        Me.T_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Default_Discount.Name = "T_Default_Discount"
        Me.T_Default_Discount.Size = New System.Drawing.Size(199, 22)
        Me.T_Default_Discount.TabIndex = 18785
        '
        'T_Model
        '
        Me.T_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Model.ForeColor = System.Drawing.Color.Black
        Me.T_Model.Location = New System.Drawing.Point(614, 33)
        Me.T_Model.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Model.Name = "T_Model"
        Me.T_Model.Size = New System.Drawing.Size(149, 22)
        Me.T_Model.TabIndex = 10
        '
        'L_Default_Discount
        '
        Me.L_Default_Discount.AutoSize = True
        Me.L_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Default_Discount.Location = New System.Drawing.Point(11, 219)
        Me.L_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Default_Discount.Name = "L_Default_Discount"
        Me.L_Default_Discount.Size = New System.Drawing.Size(151, 17)
        Me.L_Default_Discount.TabIndex = 18786
        Me.L_Default_Discount.Text = "ALLOWED DISCOUNT"
        '
        'L_Model
        '
        Me.L_Model.AutoSize = True
        Me.L_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Model.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Model.Location = New System.Drawing.Point(614, 15)
        Me.L_Model.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Model.Name = "L_Model"
        Me.L_Model.Size = New System.Drawing.Size(57, 17)
        Me.L_Model.TabIndex = 18669
        Me.L_Model.Text = "MODEL"
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(614, 88)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(150, 24)
        Me.CB_Collection.TabIndex = 11
        '
        'L_Collection
        '
        Me.L_Collection.AutoSize = True
        Me.L_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Collection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Collection.Location = New System.Drawing.Point(613, 69)
        Me.L_Collection.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Collection.Name = "L_Collection"
        Me.L_Collection.Size = New System.Drawing.Size(95, 17)
        Me.L_Collection.TabIndex = 18666
        Me.L_Collection.Text = "COLLECTION"
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Fixed_Cost_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(13, 119)
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(170, 33)
        Me.CB_Fixed_Cost_Price.TabIndex = 18665
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        Me.CB_Fixed_Cost_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        '
        'CB_Show_In_Catalog
        '
        Me.CB_Show_In_Catalog.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_In_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_In_Catalog.Checked = True
        Me.CB_Show_In_Catalog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_In_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Show_In_Catalog.ForeColor = System.Drawing.Color.White
        Me.CB_Show_In_Catalog.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Show_In_Catalog.Location = New System.Drawing.Point(211, 119)
        Me.CB_Show_In_Catalog.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Show_In_Catalog.Name = "CB_Show_In_Catalog"
        Me.CB_Show_In_Catalog.Size = New System.Drawing.Size(170, 33)
        Me.CB_Show_In_Catalog.TabIndex = 18664
        Me.CB_Show_In_Catalog.Text = "SHOW IN CATALOG"
        Me.CB_Show_In_Catalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_In_Catalog.UseVisualStyleBackColor = True
        '
        'T_External_URL
        '
        Me.T_External_URL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_URL.ForeColor = System.Drawing.Color.Black
        Me.T_External_URL.Location = New System.Drawing.Point(226, 182)
        Me.T_External_URL.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_URL.Name = "T_External_URL"
        Me.T_External_URL.Size = New System.Drawing.Size(176, 22)
        Me.T_External_URL.TabIndex = 18645
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(225, 166)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 17)
        Me.Label5.TabIndex = 18646
        Me.Label5.Text = "EXTERNAL URL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(13, 182)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(198, 22)
        Me.T_External_Ref_Number.TabIndex = 18643
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(10, 162)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 17)
        Me.Label7.TabIndex = 18644
        Me.Label7.Text = "EXTERNAL REF#"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(1065, 141)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(168, 117)
        Me.T_Remarks.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1067, 119)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 18642
        Me.Label3.Text = "REMARKS"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.Gray
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(931, 191)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(126, 45)
        Me.B_Add.TabIndex = 18
        Me.B_Add.Text = "ADD"
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'L_Estimated_Price
        '
        Me.L_Estimated_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Estimated_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Estimated_Price.Location = New System.Drawing.Point(954, 85)
        Me.L_Estimated_Price.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Estimated_Price.Name = "L_Estimated_Price"
        Me.L_Estimated_Price.Size = New System.Drawing.Size(92, 49)
        Me.L_Estimated_Price.TabIndex = 18640
        Me.L_Estimated_Price.Text = "ESTIMATED SELLING PRICE"
        Me.L_Estimated_Price.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.BP_Capture_Image.Location = New System.Drawing.Point(424, 119)
        Me.BP_Capture_Image.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Capture_Image.Name = "BP_Capture_Image"
        Me.BP_Capture_Image.Size = New System.Drawing.Size(35, 37)
        Me.BP_Capture_Image.TabIndex = 18636
        Me.BP_Capture_Image.UseVisualStyleBackColor = False
        '
        'T_Labor_Selling_Price_Fixed
        '
        Me.T_Labor_Selling_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_Fixed.Location = New System.Drawing.Point(1055, 88)
        Me.T_Labor_Selling_Price_Fixed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Labor_Selling_Price_Fixed.Name = "T_Labor_Selling_Price_Fixed"
        Me.T_Labor_Selling_Price_Fixed.Size = New System.Drawing.Size(168, 22)
        Me.T_Labor_Selling_Price_Fixed.TabIndex = 15
        '
        'L_Selling_Price
        '
        Me.L_Selling_Price.AutoSize = True
        Me.L_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Selling_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Selling_Price.Location = New System.Drawing.Point(1049, 71)
        Me.L_Selling_Price.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Selling_Price.Name = "L_Selling_Price"
        Me.L_Selling_Price.Size = New System.Drawing.Size(204, 17)
        Me.L_Selling_Price.TabIndex = 18632
        Me.L_Selling_Price.Text = "FIXED LABOR SELLING PRICE"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(266, 33)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(58, 22)
        Me.T_Loss_Percentage.TabIndex = 4
        '
        'L_Loss
        '
        Me.L_Loss.AutoSize = True
        Me.L_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Loss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Loss.Location = New System.Drawing.Point(266, 15)
        Me.L_Loss.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Loss.Name = "L_Loss"
        Me.L_Loss.Size = New System.Drawing.Size(61, 17)
        Me.L_Loss.TabIndex = 18628
        Me.L_Loss.Text = "LOSS %"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(439, 33)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(45, 22)
        Me.T_Qty.TabIndex = 6
        Me.T_Qty.Text = "1"
        '
        'T_Labor_Cost_Price_Fixed
        '
        Me.T_Labor_Cost_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Fixed.Location = New System.Drawing.Point(773, 85)
        Me.T_Labor_Cost_Price_Fixed.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Labor_Cost_Price_Fixed.Name = "T_Labor_Cost_Price_Fixed"
        Me.T_Labor_Cost_Price_Fixed.Size = New System.Drawing.Size(166, 22)
        Me.T_Labor_Cost_Price_Fixed.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(438, 15)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 17)
        Me.Label20.TabIndex = 18626
        Me.Label20.Text = "QTY"
        '
        'L_Cost
        '
        Me.L_Cost.AutoSize = True
        Me.L_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Cost.Location = New System.Drawing.Point(773, 66)
        Me.L_Cost.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Cost.Name = "L_Cost"
        Me.L_Cost.Size = New System.Drawing.Size(184, 17)
        Me.L_Cost.TabIndex = 18630
        Me.L_Cost.Text = "FIXED LABOR COST PRICE"
        '
        'T_Estimated_Selling_Price
        '
        Me.T_Estimated_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Estimated_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Estimated_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Estimated_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Estimated_Selling_Price.Location = New System.Drawing.Point(954, 141)
        Me.T_Estimated_Selling_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Estimated_Selling_Price.Name = "T_Estimated_Selling_Price"
        Me.T_Estimated_Selling_Price.Size = New System.Drawing.Size(103, 22)
        Me.T_Estimated_Selling_Price.TabIndex = 18623
        '
        'CB_Set_Pieces
        '
        Me.CB_Set_Pieces.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Set_Pieces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Set_Pieces.ForeColor = System.Drawing.Color.Black
        Me.CB_Set_Pieces.FormattingEnabled = True
        Me.CB_Set_Pieces.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.CB_Set_Pieces.Location = New System.Drawing.Point(506, 33)
        Me.CB_Set_Pieces.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Set_Pieces.Name = "CB_Set_Pieces"
        Me.CB_Set_Pieces.Size = New System.Drawing.Size(83, 24)
        Me.CB_Set_Pieces.TabIndex = 7
        '
        'L_Set_Pieces
        '
        Me.L_Set_Pieces.AutoSize = True
        Me.L_Set_Pieces.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Set_Pieces.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Set_Pieces.Location = New System.Drawing.Point(502, 15)
        Me.L_Set_Pieces.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Set_Pieces.Name = "L_Set_Pieces"
        Me.L_Set_Pieces.Size = New System.Drawing.Size(87, 17)
        Me.L_Set_Pieces.TabIndex = 18621
        Me.L_Set_Pieces.Text = "SET PIECES"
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
        Me.BP_Upload_Image.Location = New System.Drawing.Point(487, 122)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(35, 37)
        Me.BP_Upload_Image.TabIndex = 1873
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PB_Gallery1.Location = New System.Drawing.Point(412, 166)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(130, 100)
        Me.PB_Gallery1.TabIndex = 1872
        Me.PB_Gallery1.TabStop = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Box", "Other"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(340, 33)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(86, 24)
        Me.CB_Stock_Type.TabIndex = 5
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'L_Stock_Type
        '
        Me.L_Stock_Type.AutoSize = True
        Me.L_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Stock_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Stock_Type.Location = New System.Drawing.Point(334, 15)
        Me.L_Stock_Type.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Stock_Type.Name = "L_Stock_Type"
        Me.L_Stock_Type.Size = New System.Drawing.Size(95, 17)
        Me.L_Stock_Type.TabIndex = 1871
        Me.L_Stock_Type.Text = "STOCK TYPE"
        '
        'T_Margin_Profit_Percentage
        '
        Me.T_Margin_Profit_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Margin_Profit_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Margin_Profit_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Margin_Profit_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Margin_Profit_Percentage.Location = New System.Drawing.Point(773, 141)
        Me.T_Margin_Profit_Percentage.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Margin_Profit_Percentage.Name = "T_Margin_Profit_Percentage"
        Me.T_Margin_Profit_Percentage.Size = New System.Drawing.Size(166, 22)
        Me.T_Margin_Profit_Percentage.TabIndex = 16
        '
        'L_MarginProfit
        '
        Me.L_MarginProfit.AutoSize = True
        Me.L_MarginProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_MarginProfit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_MarginProfit.Location = New System.Drawing.Point(769, 122)
        Me.L_MarginProfit.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_MarginProfit.Name = "L_MarginProfit"
        Me.L_MarginProfit.Size = New System.Drawing.Size(132, 17)
        Me.L_MarginProfit.TabIndex = 1866
        Me.L_MarginProfit.Text = "% MARGIN PROFIT"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(508, 86)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(81, 24)
        Me.CB_SIZE.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(376, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 17)
        Me.Label1.TabIndex = 1863
        Me.Label1.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.White
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(377, 85)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(110, 24)
        Me.CB_COLOR.TabIndex = 8
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(13, 33)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(97, 22)
        Me.T_Ref_Number.TabIndex = 1852
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Reference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Reference.Location = New System.Drawing.Point(10, 15)
        Me.L_Reference.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Size = New System.Drawing.Size(43, 17)
        Me.L_Reference.TabIndex = 1854
        Me.L_Reference.Text = "REF#"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(506, 67)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 17)
        Me.Label6.TabIndex = 1864
        Me.Label6.Text = "SIZE"
        '
        'T_Labor_Selling_Price_USD
        '
        Me.T_Labor_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Labor_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_USD.Location = New System.Drawing.Point(1057, 32)
        Me.T_Labor_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Labor_Selling_Price_USD.Name = "T_Labor_Selling_Price_USD"
        Me.T_Labor_Selling_Price_USD.Size = New System.Drawing.Size(168, 23)
        Me.T_Labor_Selling_Price_USD.TabIndex = 13
        '
        'L_SellingPrice
        '
        Me.L_SellingPrice.AutoSize = True
        Me.L_SellingPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_SellingPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_SellingPrice.Location = New System.Drawing.Point(1051, 15)
        Me.L_SellingPrice.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_SellingPrice.Name = "L_SellingPrice"
        Me.L_SellingPrice.Size = New System.Drawing.Size(194, 17)
        Me.L_SellingPrice.TabIndex = 1860
        Me.L_SellingPrice.Text = "LABOR SELLING PER GRAM"
        '
        'T_Labor_Cost_Price_Usd
        '
        Me.T_Labor_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Labor_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Usd.Location = New System.Drawing.Point(771, 33)
        Me.T_Labor_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Labor_Cost_Price_Usd.Name = "T_Labor_Cost_Price_Usd"
        Me.T_Labor_Cost_Price_Usd.Size = New System.Drawing.Size(167, 23)
        Me.T_Labor_Cost_Price_Usd.TabIndex = 12
        '
        'L_CostPrice
        '
        Me.L_CostPrice.AutoSize = True
        Me.L_CostPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_CostPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_CostPrice.Location = New System.Drawing.Point(771, 15)
        Me.L_CostPrice.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_CostPrice.Name = "L_CostPrice"
        Me.L_CostPrice.Size = New System.Drawing.Size(174, 17)
        Me.L_CostPrice.TabIndex = 1858
        Me.L_CostPrice.Text = "LABOR COST PER GRAM"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(139, 33)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(72, 22)
        Me.T_Weight.TabIndex = 3
        '
        'L_Weight
        '
        Me.L_Weight.AutoSize = True
        Me.L_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Weight.Location = New System.Drawing.Point(136, 15)
        Me.L_Weight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Weight.Name = "L_Weight"
        Me.L_Weight.Size = New System.Drawing.Size(63, 17)
        Me.L_Weight.TabIndex = 1856
        Me.L_Weight.Text = "WEIGHT"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(14, 85)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(350, 22)
        Me.T_Description.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(14, 67)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 1853
        Me.Label13.Text = "DESCRIPTION"
        '
        'CB_Item_Type
        '
        Me.CB_Item_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Item_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Item_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Item_Type.FormattingEnabled = True
        Me.CB_Item_Type.Items.AddRange(New Object() {"Piece", "Bulk"})
        Me.CB_Item_Type.Location = New System.Drawing.Point(20, 66)
        Me.CB_Item_Type.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Item_Type.Name = "CB_Item_Type"
        Me.CB_Item_Type.Size = New System.Drawing.Size(124, 24)
        Me.CB_Item_Type.TabIndex = 1
        '
        'L_Item_Type
        '
        Me.L_Item_Type.AutoSize = True
        Me.L_Item_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Item_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Item_Type.Location = New System.Drawing.Point(20, 49)
        Me.L_Item_Type.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Item_Type.Name = "L_Item_Type"
        Me.L_Item_Type.Size = New System.Drawing.Size(80, 17)
        Me.L_Item_Type.TabIndex = 1875
        Me.L_Item_Type.Text = "ITEM TYPE"
        '
        'T_PO_ID
        '
        Me.T_PO_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_PO_ID.Location = New System.Drawing.Point(20, 22)
        Me.T_PO_ID.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_PO_ID.Name = "T_PO_ID"
        Me.T_PO_ID.ReadOnly = True
        Me.T_PO_ID.Size = New System.Drawing.Size(124, 22)
        Me.T_PO_ID.TabIndex = 1867
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(20, 2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 17)
        Me.Label8.TabIndex = 1868
        Me.Label8.Text = "PO#"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.T_Equivalent_Cost_Secondary_Currency)
        Me.Panel2.Controls.Add(Me.L_Equivalent_Cost_Secondary)
        Me.Panel2.Controls.Add(Me.T_Total_17K)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.T_Total_16K)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.T_Total_10K)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.T_Total_8K)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.T_Total_Platinum)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.T_Total_9K)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.T_Total_24K)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.T_Total_21K)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.T_Total_22K)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.T_Total_14K)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.T_Total_Silver)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.T_Total_Qty)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.T_Total_Weight_Equivalent_995)
        Me.Panel2.Controls.Add(Me.L_Equivalent_Gold)
        Me.Panel2.Controls.Add(Me.T_Total_Labor_Cost_Price)
        Me.Panel2.Controls.Add(Me.L_Total_Labor_Cost)
        Me.Panel2.Controls.Add(Me.T_Total_18K)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(20, 588)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(850, 155)
        Me.Panel2.TabIndex = 1918
        '
        'T_Equivalent_Cost_Secondary_Currency
        '
        Me.T_Equivalent_Cost_Secondary_Currency.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Cost_Secondary_Currency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Cost_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Cost_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Cost_Secondary_Currency.Location = New System.Drawing.Point(602, 128)
        Me.T_Equivalent_Cost_Secondary_Currency.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Equivalent_Cost_Secondary_Currency.Name = "T_Equivalent_Cost_Secondary_Currency"
        Me.T_Equivalent_Cost_Secondary_Currency.ReadOnly = True
        Me.T_Equivalent_Cost_Secondary_Currency.Size = New System.Drawing.Size(232, 22)
        Me.T_Equivalent_Cost_Secondary_Currency.TabIndex = 18785
        Me.T_Equivalent_Cost_Secondary_Currency.Visible = False
        '
        'L_Equivalent_Cost_Secondary
        '
        Me.L_Equivalent_Cost_Secondary.AutoSize = True
        Me.L_Equivalent_Cost_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Equivalent_Cost_Secondary.ForeColor = System.Drawing.Color.Black
        Me.L_Equivalent_Cost_Secondary.Location = New System.Drawing.Point(599, 110)
        Me.L_Equivalent_Cost_Secondary.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Equivalent_Cost_Secondary.Name = "L_Equivalent_Cost_Secondary"
        Me.L_Equivalent_Cost_Secondary.Size = New System.Drawing.Size(210, 17)
        Me.L_Equivalent_Cost_Secondary.TabIndex = 18786
        Me.L_Equivalent_Cost_Secondary.Text = "EQUIV COST PRICE SEC CURR"
        Me.L_Equivalent_Cost_Secondary.Visible = False
        '
        'T_Total_17K
        '
        Me.T_Total_17K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_17K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_17K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_17K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_17K.Location = New System.Drawing.Point(672, 66)
        Me.T_Total_17K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_17K.Name = "T_Total_17K"
        Me.T_Total_17K.ReadOnly = True
        Me.T_Total_17K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_17K.TabIndex = 2000
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(672, 50)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(105, 17)
        Me.Label14.TabIndex = 2001
        Me.Label14.Text = "TOTAL 17K (g)"
        '
        'T_Total_16K
        '
        Me.T_Total_16K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_16K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_16K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_16K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_16K.Location = New System.Drawing.Point(672, 20)
        Me.T_Total_16K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_16K.Name = "T_Total_16K"
        Me.T_Total_16K.ReadOnly = True
        Me.T_Total_16K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_16K.TabIndex = 1998
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(672, 3)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 17)
        Me.Label17.TabIndex = 1999
        Me.Label17.Text = "TOTAL 16K (g)"
        '
        'T_Total_10K
        '
        Me.T_Total_10K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_10K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_10K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_10K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_10K.Location = New System.Drawing.Point(554, 66)
        Me.T_Total_10K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_10K.Name = "T_Total_10K"
        Me.T_Total_10K.ReadOnly = True
        Me.T_Total_10K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_10K.TabIndex = 1996
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(554, 50)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 17)
        Me.Label11.TabIndex = 1997
        Me.Label11.Text = "TOTAL 10K (g)"
        '
        'T_Total_8K
        '
        Me.T_Total_8K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_8K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_8K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_8K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_8K.Location = New System.Drawing.Point(554, 20)
        Me.T_Total_8K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_8K.Name = "T_Total_8K"
        Me.T_Total_8K.ReadOnly = True
        Me.T_Total_8K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_8K.TabIndex = 1994
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(554, 3)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 17)
        Me.Label12.TabIndex = 1995
        Me.Label12.Text = "TOTAL 8K (g)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Location = New System.Drawing.Point(12, 93)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(754, 4)
        Me.Panel1.TabIndex = 1993
        '
        'T_Total_Platinum
        '
        Me.T_Total_Platinum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Platinum.Location = New System.Drawing.Point(400, 66)
        Me.T_Total_Platinum.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Platinum.Name = "T_Total_Platinum"
        Me.T_Total_Platinum.ReadOnly = True
        Me.T_Total_Platinum.Size = New System.Drawing.Size(146, 22)
        Me.T_Total_Platinum.TabIndex = 1991
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(400, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 17)
        Me.Label9.TabIndex = 1992
        Me.Label9.Text = "TOTAL PLATINUM (g)"
        '
        'T_Total_9K
        '
        Me.T_Total_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_9K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_9K.Location = New System.Drawing.Point(400, 20)
        Me.T_Total_9K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_9K.Name = "T_Total_9K"
        Me.T_Total_9K.ReadOnly = True
        Me.T_Total_9K.Size = New System.Drawing.Size(146, 22)
        Me.T_Total_9K.TabIndex = 1989
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(400, 3)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 17)
        Me.Label4.TabIndex = 1990
        Me.Label4.Text = "Total 9K (g)"
        '
        'T_Total_24K
        '
        Me.T_Total_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_24K.Location = New System.Drawing.Point(275, 66)
        Me.T_Total_24K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_24K.Name = "T_Total_24K"
        Me.T_Total_24K.ReadOnly = True
        Me.T_Total_24K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_24K.TabIndex = 1925
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(275, 50)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(105, 17)
        Me.Label26.TabIndex = 1926
        Me.Label26.Text = "TOTAL 24K (g)"
        '
        'T_Total_21K
        '
        Me.T_Total_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_21K.Location = New System.Drawing.Point(10, 66)
        Me.T_Total_21K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_21K.Name = "T_Total_21K"
        Me.T_Total_21K.ReadOnly = True
        Me.T_Total_21K.Size = New System.Drawing.Size(131, 22)
        Me.T_Total_21K.TabIndex = 1923
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(10, 47)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(105, 17)
        Me.Label27.TabIndex = 1924
        Me.Label27.Text = "TOTAL 21K (g)"
        '
        'T_Total_22K
        '
        Me.T_Total_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_22K.Location = New System.Drawing.Point(161, 66)
        Me.T_Total_22K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_22K.Name = "T_Total_22K"
        Me.T_Total_22K.ReadOnly = True
        Me.T_Total_22K.Size = New System.Drawing.Size(102, 22)
        Me.T_Total_22K.TabIndex = 1921
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(161, 49)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 17)
        Me.Label28.TabIndex = 1922
        Me.Label28.Text = "TOTAL 22K (g)"
        '
        'T_Total_14K
        '
        Me.T_Total_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_14K.Location = New System.Drawing.Point(275, 20)
        Me.T_Total_14K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_14K.Name = "T_Total_14K"
        Me.T_Total_14K.ReadOnly = True
        Me.T_Total_14K.Size = New System.Drawing.Size(103, 22)
        Me.T_Total_14K.TabIndex = 1919
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(275, 3)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 17)
        Me.Label25.TabIndex = 1920
        Me.Label25.Text = "TOTAL 14K (g)"
        '
        'T_Total_Silver
        '
        Me.T_Total_Silver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Silver.Location = New System.Drawing.Point(10, 20)
        Me.T_Total_Silver.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Silver.Name = "T_Total_Silver"
        Me.T_Total_Silver.ReadOnly = True
        Me.T_Total_Silver.Size = New System.Drawing.Size(131, 22)
        Me.T_Total_Silver.TabIndex = 1917
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(10, 3)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(128, 17)
        Me.Label24.TabIndex = 1918
        Me.Label24.Text = "TOTAL SILVER (g)"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.Location = New System.Drawing.Point(430, 128)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.ReadOnly = True
        Me.T_Total_Qty.Size = New System.Drawing.Size(141, 22)
        Me.T_Total_Qty.TabIndex = 1915
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(430, 109)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(87, 17)
        Me.Label18.TabIndex = 1916
        Me.Label18.Text = "TOTAL QTY"
        '
        'T_Total_Weight_Equivalent_995
        '
        Me.T_Total_Weight_Equivalent_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Weight_Equivalent_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight_Equivalent_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Weight_Equivalent_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight_Equivalent_995.Location = New System.Drawing.Point(10, 128)
        Me.T_Total_Weight_Equivalent_995.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Weight_Equivalent_995.Name = "T_Total_Weight_Equivalent_995"
        Me.T_Total_Weight_Equivalent_995.ReadOnly = True
        Me.T_Total_Weight_Equivalent_995.Size = New System.Drawing.Size(146, 22)
        Me.T_Total_Weight_Equivalent_995.TabIndex = 1870
        '
        'L_Equivalent_Gold
        '
        Me.L_Equivalent_Gold.AutoSize = True
        Me.L_Equivalent_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Equivalent_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Equivalent_Gold.Location = New System.Drawing.Point(10, 109)
        Me.L_Equivalent_Gold.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Equivalent_Gold.Name = "L_Equivalent_Gold"
        Me.L_Equivalent_Gold.Size = New System.Drawing.Size(145, 17)
        Me.L_Equivalent_Gold.TabIndex = 1871
        Me.L_Equivalent_Gold.Text = "EQUIVALENT 995 (g)"
        '
        'T_Total_Labor_Cost_Price
        '
        Me.T_Total_Labor_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Labor_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Labor_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_Cost_Price.Location = New System.Drawing.Point(218, 128)
        Me.T_Total_Labor_Cost_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_Labor_Cost_Price.Name = "T_Total_Labor_Cost_Price"
        Me.T_Total_Labor_Cost_Price.ReadOnly = True
        Me.T_Total_Labor_Cost_Price.Size = New System.Drawing.Size(150, 22)
        Me.T_Total_Labor_Cost_Price.TabIndex = 1859
        '
        'L_Total_Labor_Cost
        '
        Me.L_Total_Labor_Cost.AutoSize = True
        Me.L_Total_Labor_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Total_Labor_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Total_Labor_Cost.Location = New System.Drawing.Point(218, 109)
        Me.L_Total_Labor_Cost.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Labor_Cost.Name = "L_Total_Labor_Cost"
        Me.L_Total_Labor_Cost.Size = New System.Drawing.Size(147, 17)
        Me.L_Total_Labor_Cost.TabIndex = 1860
        Me.L_Total_Labor_Cost.Text = "TOTAL LABOR COST"
        '
        'T_Total_18K
        '
        Me.T_Total_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_18K.Location = New System.Drawing.Point(161, 20)
        Me.T_Total_18K.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Total_18K.Name = "T_Total_18K"
        Me.T_Total_18K.ReadOnly = True
        Me.T_Total_18K.Size = New System.Drawing.Size(102, 22)
        Me.T_Total_18K.TabIndex = 1857
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(161, 3)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 17)
        Me.Label15.TabIndex = 1858
        Me.Label15.Text = "TOTAL 18K (g)"
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.Gray
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(874, 691)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(128, 47)
        Me.B_Save.TabIndex = 1988
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(510, -2)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 17)
        Me.Label51.TabIndex = 1924
        Me.Label51.Text = "ENTRY DATE"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.CalendarMonthBackground = System.Drawing.Color.WhiteSmoke
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(506, 20)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(138, 23)
        Me.DTP_Entry_Date.TabIndex = 1923
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.Blue
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1241, 51)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(21, 37)
        Me.DataGridView1.TabIndex = 1966
        Me.DataGridView1.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(12, 372)
        Me.DG.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 90
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1085, 210)
        Me.DG.TabIndex = 1968
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Delete Item"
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
        'T_Supplier_Invoice_Number
        '
        Me.T_Supplier_Invoice_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Invoice_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Invoice_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Invoice_Number.Location = New System.Drawing.Point(668, 21)
        Me.T_Supplier_Invoice_Number.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Supplier_Invoice_Number.Name = "T_Supplier_Invoice_Number"
        Me.T_Supplier_Invoice_Number.Size = New System.Drawing.Size(148, 22)
        Me.T_Supplier_Invoice_Number.TabIndex = 1876
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(668, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(141, 17)
        Me.Label16.TabIndex = 1877
        Me.Label16.Text = "SUPPLIER INVOICE#"
        '
        'DG_Summary
        '
        Me.DG_Summary.BackgroundColor = System.Drawing.Color.White
        Me.DG_Summary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Summary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Summary.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Summary.Location = New System.Drawing.Point(1103, 372)
        Me.DG_Summary.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DG_Summary.Name = "DG_Summary"
        Me.DG_Summary.RowHeadersVisible = False
        Me.DG_Summary.RowHeadersWidth = 51
        Me.DG_Summary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Summary.Size = New System.Drawing.Size(326, 253)
        Me.DG_Summary.TabIndex = 18634
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(22, 67)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.Size = New System.Drawing.Size(124, 22)
        Me.T_Barcode.TabIndex = 18653
        Me.T_Barcode.Visible = False
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Barcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Barcode.Location = New System.Drawing.Point(20, 49)
        Me.L_Barcode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.Size = New System.Drawing.Size(75, 17)
        Me.L_Barcode.TabIndex = 18654
        Me.L_Barcode.Text = "BARCODE"
        Me.L_Barcode.Visible = False
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Warehouse.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Warehouse.Location = New System.Drawing.Point(850, 1)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18682
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(844, 20)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(150, 24)
        Me.CB_Warehouse.TabIndex = 18683
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(178, 2)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(274, 17)
        Me.Label10.TabIndex = 18686
        Me.Label10.Text = "CLICK ON LOUPE TO SELECT SUPPLIER"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1032, 53)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(146, 41)
        Me.Button1.TabIndex = 18685
        Me.Button1.Text = "CLONE FROM EXISTING MODEL"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(666, 53)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(157, 41)
        Me.Button3.TabIndex = 18684
        Me.Button3.Text = "CLONE FROM EXISTING BARCODE"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1032, 691)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(127, 47)
        Me.B_Close1.TabIndex = 18632
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_RefNum_Check
        '
        Me.B_RefNum_Check.BackColor = System.Drawing.Color.Gray
        Me.B_RefNum_Check.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RefNum_Check.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_RefNum_Check.FlatAppearance.BorderSize = 0
        Me.B_RefNum_Check.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RefNum_Check.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_RefNum_Check.ForeColor = System.Drawing.Color.White
        Me.B_RefNum_Check.Location = New System.Drawing.Point(588, 53)
        Me.B_RefNum_Check.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_RefNum_Check.Name = "B_RefNum_Check"
        Me.B_RefNum_Check.Size = New System.Drawing.Size(74, 40)
        Me.B_RefNum_Check.TabIndex = 18651
        Me.B_RefNum_Check.Text = "CHECK REF#"
        Me.B_RefNum_Check.UseVisualStyleBackColor = False
        Me.B_RefNum_Check.Visible = False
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(463, 18)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(38, 31)
        Me.BP_Load_Client.TabIndex = 18631
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'B_RefNumber_Get
        '
        Me.B_RefNumber_Get.BackColor = System.Drawing.Color.Gray
        Me.B_RefNumber_Get.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RefNumber_Get.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_RefNumber_Get.FlatAppearance.BorderSize = 0
        Me.B_RefNumber_Get.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RefNumber_Get.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_RefNumber_Get.ForeColor = System.Drawing.Color.White
        Me.B_RefNumber_Get.Location = New System.Drawing.Point(509, 53)
        Me.B_RefNumber_Get.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_RefNumber_Get.Name = "B_RefNumber_Get"
        Me.B_RefNumber_Get.Size = New System.Drawing.Size(74, 40)
        Me.B_RefNumber_Get.TabIndex = 18652
        Me.B_RefNumber_Get.Text = "GET NEW REF#"
        Me.B_RefNumber_Get.UseVisualStyleBackColor = False
        Me.B_RefNumber_Get.Visible = False
        '
        'B_Existing_Barcode
        '
        Me.B_Existing_Barcode.BackColor = System.Drawing.Color.Gray
        Me.B_Existing_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Existing_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Existing_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Existing_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Existing_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Existing_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Existing_Barcode.Location = New System.Drawing.Point(502, 53)
        Me.B_Existing_Barcode.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.B_Existing_Barcode.Name = "B_Existing_Barcode"
        Me.B_Existing_Barcode.Size = New System.Drawing.Size(133, 41)
        Me.B_Existing_Barcode.TabIndex = 18650
        Me.B_Existing_Barcode.Text = "ADD TO EXISTING BARCODE"
        Me.B_Existing_Barcode.UseVisualStyleBackColor = True
        '
        'BP_Refresh
        '
        Me.BP_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.BP_Refresh.BackgroundImage = CType(resources.GetObject("BP_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.BP_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Refresh.FlatAppearance.BorderSize = 0
        Me.BP_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Refresh.ForeColor = System.Drawing.Color.Black
        Me.BP_Refresh.Location = New System.Drawing.Point(1223, 49)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(47, 41)
        Me.BP_Refresh.TabIndex = 18670
        Me.BP_Refresh.UseVisualStyleBackColor = False
        '
        'CB_Add_Cost_To_Supplier
        '
        Me.CB_Add_Cost_To_Supplier.BackColor = System.Drawing.Color.Gray
        Me.CB_Add_Cost_To_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_Cost_To_Supplier.Checked = True
        Me.CB_Add_Cost_To_Supplier.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Add_Cost_To_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Add_Cost_To_Supplier.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Cost_To_Supplier.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Add_Cost_To_Supplier.Location = New System.Drawing.Point(874, 643)
        Me.CB_Add_Cost_To_Supplier.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Add_Cost_To_Supplier.Name = "CB_Add_Cost_To_Supplier"
        Me.CB_Add_Cost_To_Supplier.Size = New System.Drawing.Size(127, 33)
        Me.CB_Add_Cost_To_Supplier.TabIndex = 18687
        Me.CB_Add_Cost_To_Supplier.Text = "ADD COST TO SUPPLIER"
        Me.CB_Add_Cost_To_Supplier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Add_Cost_To_Supplier.UseVisualStyleBackColor = True
        '
        'CB_PRINT
        '
        Me.CB_PRINT.BackColor = System.Drawing.Color.Gray
        Me.CB_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_PRINT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_PRINT.ForeColor = System.Drawing.Color.White
        Me.CB_PRINT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_PRINT.Location = New System.Drawing.Point(1033, 603)
        Me.CB_PRINT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_PRINT.Name = "CB_PRINT"
        Me.CB_PRINT.Size = New System.Drawing.Size(127, 35)
        Me.CB_PRINT.TabIndex = 18782
        Me.CB_PRINT.Text = "PRINT"
        Me.CB_PRINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_PRINT.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(835, 53)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(117, 41)
        Me.Button2.TabIndex = 18783
        Me.Button2.Text = "USE EXISTING BARCODE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(1032, 6)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(146, 41)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18784
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN SEC CURR"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
        '
        'CB_Inventory
        '
        Me.CB_Inventory.BackColor = System.Drawing.Color.Gray
        Me.CB_Inventory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Inventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Inventory.ForeColor = System.Drawing.Color.White
        Me.CB_Inventory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Inventory.Location = New System.Drawing.Point(1033, 648)
        Me.CB_Inventory.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Inventory.Name = "CB_Inventory"
        Me.CB_Inventory.Size = New System.Drawing.Size(127, 35)
        Me.CB_Inventory.TabIndex = 18785
        Me.CB_Inventory.Text = "Inventory Details"
        Me.CB_Inventory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Inventory.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Gold_Silver_PO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.CB_Inventory)
        Me.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CB_PRINT)
        Me.Controls.Add(Me.CB_Add_Cost_To_Supplier)
        Me.Controls.Add(Me.BP_Refresh)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.L_Warehouse)
        Me.Controls.Add(Me.CB_Warehouse)
        Me.Controls.Add(Me.T_Barcode)
        Me.Controls.Add(Me.DG_Summary)
        Me.Controls.Add(Me.L_Barcode)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_RefNum_Check)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.B_RefNumber_Get)
        Me.Controls.Add(Me.T_Supplier_Invoice_Number)
        Me.Controls.Add(Me.B_Existing_Barcode)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.T_PO_ID)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L_Item_Type)
        Me.Controls.Add(Me.CB_Item_Type)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Frm_Operations_Gold_Silver_PO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Purchase Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
