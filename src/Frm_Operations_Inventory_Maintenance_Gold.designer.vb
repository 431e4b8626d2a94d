Partial Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Inventory_Maintenance_Gold))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_S_Barcode = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.B_Cancel_Crop = New System.Windows.Forms.Button()
        Me.B_CROP = New System.Windows.Forms.Button()
        Me.B_Save_Crop = New System.Windows.Forms.Button()
        Me.CB_Label2 = New System.Windows.Forms.CheckBox()
        Me.CB_Update_All_Warehouses = New System.Windows.Forms.CheckBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CB_Brand = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CB_LOCATION = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CB_Origin = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Profit_Increase = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.B_Update_Image = New System.Windows.Forms.Button()
        Me.T_Default_Discount = New System.Windows.Forms.TextBox()
        Me.L_Default_Discount = New System.Windows.Forms.Label()
        Me.CB_Prices_Secondary_Currency = New System.Windows.Forms.CheckBox()
        Me.B_History = New System.Windows.Forms.Button()
        Me.BP_CAMERA = New System.Windows.Forms.Button()
        Me.T_Model = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Collection = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CB_Fixed_Cost_Price = New System.Windows.Forms.CheckBox()
        Me.CB_Show_In_Catalog = New System.Windows.Forms.CheckBox()
        Me.PB_QR_CODE = New System.Windows.Forms.PictureBox()
        Me.T_External_URL = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.B_Print_All_Data_In_Grid = New System.Windows.Forms.Button()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update_Supplier = New System.Windows.Forms.Button()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.CB_Item_Type = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_Supplier_Adjustment = New System.Windows.Forms.CheckBox()
        Me.T_New_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB_Set_Pieces = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BP_Print_Barcode = New System.Windows.Forms.Button()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Margin_Profit_Percentage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.T_Barcode = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.P_Add_Deduct = New System.Windows.Forms.Panel()
        Me.L_BARCODE = New System.Windows.Forms.Label()
        Me.T_Modified_Weight = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.B_Deduct_Qty = New System.Windows.Forms.Button()
        Me.B_Add_QTY = New System.Windows.Forms.Button()
        Me.T_Modified_Qty = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CB_Supplier = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_QTY_Less_1 = New System.Windows.Forms.RadioButton()
        Me.T_NUM = New System.Windows.Forms.TextBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.P_Scroll = New System.Windows.Forms.Panel()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.CB_S_Collection = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_S_Model = New System.Windows.Forms.TextBox()
        Me.L_Warehouse_Search = New System.Windows.Forms.Label()
        Me.CB_Warehouse_Search = New System.Windows.Forms.ComboBox()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_S_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T_Weight_MAX = New System.Windows.Forms.TextBox()
        Me.CB_Weight_Range = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Weight_MIN = New System.Windows.Forms.TextBox()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.L_Other4 = New System.Windows.Forms.Label()
        Me.T_Other3 = New System.Windows.Forms.TextBox()
        Me.L_Other3 = New System.Windows.Forms.Label()
        Me.CB_Other2 = New System.Windows.Forms.ComboBox()
        Me.L_Other2 = New System.Windows.Forms.Label()
        Me.CB_Other1 = New System.Windows.Forms.ComboBox()
        Me.L_Other1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Add_Deduct.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.P_Scroll.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(311, 3)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 1877
        Me.Label3.Text = "BARCODE#"
        '
        'T_S_Barcode
        '
        Me.T_S_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_S_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_S_Barcode.Location = New System.Drawing.Point(316, 22)
        Me.T_S_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Barcode.Name = "T_S_Barcode"
        Me.T_S_Barcode.Size = New System.Drawing.Size(160, 23)
        Me.T_S_Barcode.TabIndex = 1876
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(316, 48)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 17)
        Me.Label12.TabIndex = 1879
        Me.Label12.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(316, 65)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(160, 25)
        Me.CB_S_Category.TabIndex = 1878
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(487, 22)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(172, 23)
        Me.T_S_Description.TabIndex = 1918
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(484, 3)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 17)
        Me.Label22.TabIndex = 1919
        Me.Label22.Text = "DESCRIPTION"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.B_Cancel_Crop)
        Me.Panel1.Controls.Add(Me.B_CROP)
        Me.Panel1.Controls.Add(Me.B_Save_Crop)
        Me.Panel1.Controls.Add(Me.CB_Label2)
        Me.Panel1.Controls.Add(Me.CB_Update_All_Warehouses)
        Me.Panel1.Controls.Add(Me.CB_Group)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.CB_Brand)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.CB_LOCATION)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.CB_Origin)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.T_Profit_Increase)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.B_Update_Image)
        Me.Panel1.Controls.Add(Me.T_Default_Discount)
        Me.Panel1.Controls.Add(Me.L_Default_Discount)
        Me.Panel1.Controls.Add(Me.CB_Prices_Secondary_Currency)
        Me.Panel1.Controls.Add(Me.B_History)
        Me.Panel1.Controls.Add(Me.BP_CAMERA)
        Me.Panel1.Controls.Add(Me.T_Model)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.CB_Collection)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.CB_Fixed_Cost_Price)
        Me.Panel1.Controls.Add(Me.CB_Show_In_Catalog)
        Me.Panel1.Controls.Add(Me.PB_QR_CODE)
        Me.Panel1.Controls.Add(Me.T_External_URL)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.T_External_Ref_Number)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.B_Print_All_Data_In_Grid)
        Me.Panel1.Controls.Add(Me.T_Qty_Print)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.L_Warehouse)
        Me.Panel1.Controls.Add(Me.CB_Warehouse)
        Me.Panel1.Controls.Add(Me.T_Remarks)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.B_Update)
        Me.Panel1.Controls.Add(Me.B_Delete)
        Me.Panel1.Controls.Add(Me.B_Update_Supplier)
        Me.Panel1.Controls.Add(Me.DG_Temp)
        Me.Panel1.Controls.Add(Me.CB_Item_Type)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.T_Labor_Selling_Price_Fixed)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.T_Labor_Cost_Price_Fixed)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.T_Loss_Percentage)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.CB_Supplier_Adjustment)
        Me.Panel1.Controls.Add(Me.T_New_Supplier_Name)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.T_Supplier_Name)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.CB_Set_Pieces)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.BP_Print_Barcode)
        Me.Panel1.Controls.Add(Me.T_QTY)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.BP_Upload_Image)
        Me.Panel1.Controls.Add(Me.PB_Gallery1)
        Me.Panel1.Controls.Add(Me.CB_Stock_Type)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.T_Margin_Profit_Percentage)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.CB_SIZE)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CB_COLOR)
        Me.Panel1.Controls.Add(Me.T_Barcode)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.T_Labor_Selling_Price_USD)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.T_Labor_Cost_Price_Usd)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.T_Weight_Gold)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.T_Description)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.CB_Category)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(-1, 323)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1466, 361)
        Me.Panel1.TabIndex = 1924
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
        Me.B_Cancel_Crop.Location = New System.Drawing.Point(1240, 187)
        Me.B_Cancel_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Cancel_Crop.Name = "B_Cancel_Crop"
        Me.B_Cancel_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Cancel_Crop.TabIndex = 77847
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
        Me.B_CROP.Location = New System.Drawing.Point(1206, 146)
        Me.B_CROP.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_CROP.Name = "B_CROP"
        Me.B_CROP.Size = New System.Drawing.Size(58, 34)
        Me.B_CROP.TabIndex = 77846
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
        Me.B_Save_Crop.Location = New System.Drawing.Point(1268, 146)
        Me.B_Save_Crop.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Save_Crop.Name = "B_Save_Crop"
        Me.B_Save_Crop.Size = New System.Drawing.Size(58, 34)
        Me.B_Save_Crop.TabIndex = 77845
        Me.B_Save_Crop.Text = "Save"
        Me.B_Save_Crop.UseVisualStyleBackColor = False
        '
        'CB_Label2
        '
        Me.CB_Label2.BackColor = System.Drawing.Color.Gray
        Me.CB_Label2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Label2.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Label2.ForeColor = System.Drawing.Color.White
        Me.CB_Label2.Location = New System.Drawing.Point(1019, 114)
        Me.CB_Label2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Label2.Name = "CB_Label2"
        Me.CB_Label2.Size = New System.Drawing.Size(176, 21)
        Me.CB_Label2.TabIndex = 77841
        Me.CB_Label2.Text = "Label Template 2"
        Me.CB_Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Label2.UseVisualStyleBackColor = True
        '
        'CB_Update_All_Warehouses
        '
        Me.CB_Update_All_Warehouses.BackColor = System.Drawing.Color.Gray
        Me.CB_Update_All_Warehouses.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Update_All_Warehouses.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Update_All_Warehouses.ForeColor = System.Drawing.Color.White
        Me.CB_Update_All_Warehouses.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Update_All_Warehouses.Location = New System.Drawing.Point(1019, 261)
        Me.CB_Update_All_Warehouses.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Update_All_Warehouses.Name = "CB_Update_All_Warehouses"
        Me.CB_Update_All_Warehouses.Size = New System.Drawing.Size(176, 24)
        Me.CB_Update_All_Warehouses.TabIndex = 77840
        Me.CB_Update_All_Warehouses.Text = "Update All Warehouses"
        Me.CB_Update_All_Warehouses.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Update_All_Warehouses.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Update_All_Warehouses.UseVisualStyleBackColor = True
        '
        'CB_Group
        '
        Me.CB_Group.BackColor = System.Drawing.Color.White
        Me.CB_Group.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(589, 259)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(150, 24)
        Me.CB_Group.TabIndex = 18798
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(588, 240)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(59, 14)
        Me.Label39.TabIndex = 18799
        Me.Label39.Text = "Item Group"
        '
        'CB_Brand
        '
        Me.CB_Brand.BackColor = System.Drawing.Color.White
        Me.CB_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Brand.ForeColor = System.Drawing.Color.Black
        Me.CB_Brand.FormattingEnabled = True
        Me.CB_Brand.Location = New System.Drawing.Point(422, 261)
        Me.CB_Brand.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Brand.Name = "CB_Brand"
        Me.CB_Brand.Size = New System.Drawing.Size(152, 24)
        Me.CB_Brand.TabIndex = 77838
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(422, 242)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(46, 17)
        Me.Label73.TabIndex = 77839
        Me.Label73.Text = "Brand"
        '
        'CB_LOCATION
        '
        Me.CB_LOCATION.BackColor = System.Drawing.Color.White
        Me.CB_LOCATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_LOCATION.ForeColor = System.Drawing.Color.Black
        Me.CB_LOCATION.FormattingEnabled = True
        Me.CB_LOCATION.Location = New System.Drawing.Point(255, 261)
        Me.CB_LOCATION.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_LOCATION.Name = "CB_LOCATION"
        Me.CB_LOCATION.Size = New System.Drawing.Size(159, 24)
        Me.CB_LOCATION.TabIndex = 18797
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(254, 242)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(78, 17)
        Me.Label37.TabIndex = 18798
        Me.Label37.Text = "LOCATION"
        '
        'CB_Origin
        '
        Me.CB_Origin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Origin.ForeColor = System.Drawing.Color.Black
        Me.CB_Origin.FormattingEnabled = True
        Me.CB_Origin.Location = New System.Drawing.Point(20, 260)
        Me.CB_Origin.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Origin.Name = "CB_Origin"
        Me.CB_Origin.Size = New System.Drawing.Size(150, 24)
        Me.CB_Origin.TabIndex = 18795
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(19, 241)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 17)
        Me.Label38.TabIndex = 18796
        Me.Label38.Text = "ORIGIN"
        '
        'T_Profit_Increase
        '
        Me.T_Profit_Increase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Profit_Increase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Profit_Increase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_Profit_Increase.ForeColor = System.Drawing.Color.Black
        Me.T_Profit_Increase.Location = New System.Drawing.Point(179, 152)
        Me.T_Profit_Increase.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Profit_Increase.Name = "T_Profit_Increase"
        Me.T_Profit_Increase.Size = New System.Drawing.Size(63, 23)
        Me.T_Profit_Increase.TabIndex = 18793
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(179, 133)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 17)
        Me.Label35.TabIndex = 18794
        Me.Label35.Text = "PROFIT"
        '
        'B_Update_Image
        '
        Me.B_Update_Image.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Image.FlatAppearance.BorderSize = 0
        Me.B_Update_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Update_Image.ForeColor = System.Drawing.Color.White
        Me.B_Update_Image.Location = New System.Drawing.Point(1341, 103)
        Me.B_Update_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Update_Image.Name = "B_Update_Image"
        Me.B_Update_Image.Size = New System.Drawing.Size(109, 45)
        Me.B_Update_Image.TabIndex = 18792
        Me.B_Update_Image.Text = "UPDATE IMAGE"
        Me.B_Update_Image.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Image.UseCompatibleTextRendering = True
        Me.B_Update_Image.UseVisualStyleBackColor = True
        '
        'T_Default_Discount
        '
        Me.T_Default_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Default_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Default_Discount.Location = New System.Drawing.Point(776, 261)
        Me.T_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Default_Discount.Name = "T_Default_Discount"
        Me.T_Default_Discount.Size = New System.Drawing.Size(210, 22)
        Me.T_Default_Discount.TabIndex = 18787
        '
        'L_Default_Discount
        '
        Me.L_Default_Discount.AutoSize = True
        Me.L_Default_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Default_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Default_Discount.Location = New System.Drawing.Point(776, 244)
        Me.L_Default_Discount.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Default_Discount.Name = "L_Default_Discount"
        Me.L_Default_Discount.Size = New System.Drawing.Size(151, 17)
        Me.L_Default_Discount.TabIndex = 18788
        Me.L_Default_Discount.Text = "ALLOWED DISCOUNT"
        '
        'CB_Prices_Secondary_Currency
        '
        Me.CB_Prices_Secondary_Currency.BackColor = System.Drawing.Color.Gray
        Me.CB_Prices_Secondary_Currency.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Prices_Secondary_Currency.Checked = True
        Me.CB_Prices_Secondary_Currency.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Prices_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Prices_Secondary_Currency.ForeColor = System.Drawing.Color.White
        Me.CB_Prices_Secondary_Currency.Location = New System.Drawing.Point(1019, 203)
        Me.CB_Prices_Secondary_Currency.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Prices_Secondary_Currency.Name = "CB_Prices_Secondary_Currency"
        Me.CB_Prices_Secondary_Currency.Size = New System.Drawing.Size(176, 24)
        Me.CB_Prices_Secondary_Currency.TabIndex = 18781
        Me.CB_Prices_Secondary_Currency.Text = "PRICES IN $"
        Me.CB_Prices_Secondary_Currency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Prices_Secondary_Currency.UseVisualStyleBackColor = True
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
        Me.B_History.Location = New System.Drawing.Point(1201, 231)
        Me.B_History.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_History.Name = "B_History"
        Me.B_History.Size = New System.Drawing.Size(109, 41)
        Me.B_History.TabIndex = 18780
        Me.B_History.Text = "Item History"
        Me.B_History.UseVisualStyleBackColor = False
        '
        'BP_CAMERA
        '
        Me.BP_CAMERA.BackColor = System.Drawing.Color.Transparent
        Me.BP_CAMERA.BackgroundImage = CType(resources.GetObject("BP_CAMERA.BackgroundImage"), System.Drawing.Image)
        Me.BP_CAMERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_CAMERA.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_CAMERA.FlatAppearance.BorderSize = 0
        Me.BP_CAMERA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_CAMERA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_CAMERA.ForeColor = System.Drawing.Color.Black
        Me.BP_CAMERA.Location = New System.Drawing.Point(1145, 10)
        Me.BP_CAMERA.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_CAMERA.Name = "BP_CAMERA"
        Me.BP_CAMERA.Size = New System.Drawing.Size(50, 50)
        Me.BP_CAMERA.TabIndex = 18765
        Me.BP_CAMERA.UseVisualStyleBackColor = False
        '
        'T_Model
        '
        Me.T_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Model.ForeColor = System.Drawing.Color.Black
        Me.T_Model.Location = New System.Drawing.Point(776, 30)
        Me.T_Model.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Model.Name = "T_Model"
        Me.T_Model.Size = New System.Drawing.Size(132, 22)
        Me.T_Model.TabIndex = 18763
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(779, 11)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 17)
        Me.Label32.TabIndex = 18764
        Me.Label32.Text = "MODEL"
        '
        'CB_Collection
        '
        Me.CB_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_Collection.FormattingEnabled = True
        Me.CB_Collection.Location = New System.Drawing.Point(589, 30)
        Me.CB_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Collection.Name = "CB_Collection"
        Me.CB_Collection.Size = New System.Drawing.Size(174, 24)
        Me.CB_Collection.TabIndex = 18762
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(588, 11)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(95, 17)
        Me.Label31.TabIndex = 18761
        Me.Label31.Text = "COLLECTION"
        '
        'CB_Fixed_Cost_Price
        '
        Me.CB_Fixed_Cost_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Fixed_Cost_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Fixed_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Fixed_Cost_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Fixed_Cost_Price.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Fixed_Cost_Price.Location = New System.Drawing.Point(1019, 141)
        Me.CB_Fixed_Cost_Price.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Fixed_Cost_Price.Name = "CB_Fixed_Cost_Price"
        Me.CB_Fixed_Cost_Price.Size = New System.Drawing.Size(176, 24)
        Me.CB_Fixed_Cost_Price.TabIndex = 18759
        Me.CB_Fixed_Cost_Price.Text = "FIXED COST PRICE"
        Me.CB_Fixed_Cost_Price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Fixed_Cost_Price.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Fixed_Cost_Price.UseVisualStyleBackColor = True
        '
        'CB_Show_In_Catalog
        '
        Me.CB_Show_In_Catalog.BackColor = System.Drawing.Color.Gray
        Me.CB_Show_In_Catalog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Show_In_Catalog.Checked = True
        Me.CB_Show_In_Catalog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Show_In_Catalog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Show_In_Catalog.ForeColor = System.Drawing.Color.White
        Me.CB_Show_In_Catalog.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Show_In_Catalog.Location = New System.Drawing.Point(1019, 173)
        Me.CB_Show_In_Catalog.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Show_In_Catalog.Name = "CB_Show_In_Catalog"
        Me.CB_Show_In_Catalog.Size = New System.Drawing.Size(176, 24)
        Me.CB_Show_In_Catalog.TabIndex = 18759
        Me.CB_Show_In_Catalog.Text = "SHOW IN CATALOG"
        Me.CB_Show_In_Catalog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Show_In_Catalog.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Show_In_Catalog.UseVisualStyleBackColor = True
        '
        'PB_QR_CODE
        '
        Me.PB_QR_CODE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_QR_CODE.Location = New System.Drawing.Point(1320, 194)
        Me.PB_QR_CODE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_QR_CODE.Name = "PB_QR_CODE"
        Me.PB_QR_CODE.Size = New System.Drawing.Size(92, 77)
        Me.PB_QR_CODE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_QR_CODE.TabIndex = 18700
        Me.PB_QR_CODE.TabStop = False
        '
        'T_External_URL
        '
        Me.T_External_URL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_URL.ForeColor = System.Drawing.Color.Black
        Me.T_External_URL.Location = New System.Drawing.Point(776, 206)
        Me.T_External_URL.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_URL.Name = "T_External_URL"
        Me.T_External_URL.Size = New System.Drawing.Size(210, 22)
        Me.T_External_URL.TabIndex = 18689
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(779, 188)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(113, 17)
        Me.Label28.TabIndex = 18690
        Me.Label28.Text = "EXTERNAL URL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(776, 152)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(210, 22)
        Me.T_External_Ref_Number.TabIndex = 18687
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(776, 132)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(120, 17)
        Me.Label29.TabIndex = 18688
        Me.Label29.Text = "EXTERNAL REF#"
        '
        'B_Print_All_Data_In_Grid
        '
        Me.B_Print_All_Data_In_Grid.BackColor = System.Drawing.Color.Gray
        Me.B_Print_All_Data_In_Grid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_All_Data_In_Grid.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Print_All_Data_In_Grid.FlatAppearance.BorderSize = 0
        Me.B_Print_All_Data_In_Grid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_All_Data_In_Grid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Print_All_Data_In_Grid.ForeColor = System.Drawing.Color.White
        Me.B_Print_All_Data_In_Grid.Location = New System.Drawing.Point(776, 301)
        Me.B_Print_All_Data_In_Grid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Print_All_Data_In_Grid.Name = "B_Print_All_Data_In_Grid"
        Me.B_Print_All_Data_In_Grid.Size = New System.Drawing.Size(209, 41)
        Me.B_Print_All_Data_In_Grid.TabIndex = 18689
        Me.B_Print_All_Data_In_Grid.Text = "PRINT ALL DATA IN THE GRID"
        Me.B_Print_All_Data_In_Grid.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Print_All_Data_In_Grid.UseCompatibleTextRendering = True
        Me.B_Print_All_Data_In_Grid.UseVisualStyleBackColor = True
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(932, 88)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(109, 22)
        Me.T_Qty_Print.TabIndex = 18684
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(935, 69)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 17)
        Me.Label24.TabIndex = 18685
        Me.Label24.Text = "QTY TO PRINT"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(419, 11)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse.TabIndex = 18682
        Me.L_Warehouse.Text = "WAREHOUSE"
        '
        'CB_Warehouse
        '
        Me.CB_Warehouse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse.FormattingEnabled = True
        Me.CB_Warehouse.Location = New System.Drawing.Point(422, 30)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(148, 24)
        Me.CB_Warehouse.TabIndex = 18683
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(592, 152)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(172, 80)
        Me.T_Remarks.TabIndex = 18643
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(592, 132)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 17)
        Me.Label20.TabIndex = 18644
        Me.Label20.Text = "REMARKS"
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
        Me.B_Update.Location = New System.Drawing.Point(1019, 301)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(176, 41)
        Me.B_Update.TabIndex = 18642
        Me.B_Update.Text = "UPDATE"
        Me.B_Update.UseVisualStyleBackColor = False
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
        Me.B_Delete.Location = New System.Drawing.Point(1201, 288)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(109, 41)
        Me.B_Delete.TabIndex = 18641
        Me.B_Delete.Text = "DELETE"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'B_Update_Supplier
        '
        Me.B_Update_Supplier.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Supplier.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Update_Supplier.FlatAppearance.BorderSize = 0
        Me.B_Update_Supplier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Supplier.ForeColor = System.Drawing.Color.White
        Me.B_Update_Supplier.Location = New System.Drawing.Point(524, 319)
        Me.B_Update_Supplier.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Update_Supplier.Name = "B_Update_Supplier"
        Me.B_Update_Supplier.Size = New System.Drawing.Size(88, 29)
        Me.B_Update_Supplier.TabIndex = 18640
        Me.B_Update_Supplier.Text = "Update"
        Me.B_Update_Supplier.UseVisualStyleBackColor = True
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1343, 2)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(58, 41)
        Me.DG_Temp.TabIndex = 1925
        Me.DG_Temp.Visible = False
        '
        'CB_Item_Type
        '
        Me.CB_Item_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Item_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Item_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Item_Type.FormattingEnabled = True
        Me.CB_Item_Type.Items.AddRange(New Object() {"Piece", "Bulk"})
        Me.CB_Item_Type.Location = New System.Drawing.Point(16, 30)
        Me.CB_Item_Type.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Item_Type.Name = "CB_Item_Type"
        Me.CB_Item_Type.Size = New System.Drawing.Size(120, 24)
        Me.CB_Item_Type.TabIndex = 18638
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 4
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1341, 50)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 46)
        Me.Button1.TabIndex = 18625
        Me.Button1.Text = "Return To Original Supplier"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(14, 11)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 17)
        Me.Label19.TabIndex = 18639
        Me.Label19.Text = "ITEM TYPE"
        '
        'T_Labor_Selling_Price_Fixed
        '
        Me.T_Labor_Selling_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_Fixed.Location = New System.Drawing.Point(252, 207)
        Me.T_Labor_Selling_Price_Fixed.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Labor_Selling_Price_Fixed.Name = "T_Labor_Selling_Price_Fixed"
        Me.T_Labor_Selling_Price_Fixed.Size = New System.Drawing.Size(163, 22)
        Me.T_Labor_Selling_Price_Fixed.TabIndex = 18636
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(252, 188)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(164, 17)
        Me.Label18.TabIndex = 18637
        Me.Label18.Text = "Fixed Labor Selling Price"
        '
        'T_Labor_Cost_Price_Fixed
        '
        Me.T_Labor_Cost_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Fixed.Location = New System.Drawing.Point(18, 207)
        Me.T_Labor_Cost_Price_Fixed.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Labor_Cost_Price_Fixed.Name = "T_Labor_Cost_Price_Fixed"
        Me.T_Labor_Cost_Price_Fixed.Size = New System.Drawing.Size(150, 22)
        Me.T_Labor_Cost_Price_Fixed.TabIndex = 18634
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(20, 188)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 17)
        Me.Label23.TabIndex = 18635
        Me.Label23.Text = "Fixed Labor Cost Price"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(592, 88)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(72, 22)
        Me.T_Loss_Percentage.TabIndex = 18632
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(596, 69)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 17)
        Me.Label21.TabIndex = 18633
        Me.Label21.Text = "LOSS %"
        '
        'CB_Supplier_Adjustment
        '
        Me.CB_Supplier_Adjustment.BackColor = System.Drawing.Color.Gray
        Me.CB_Supplier_Adjustment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Supplier_Adjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.CB_Supplier_Adjustment.ForeColor = System.Drawing.Color.White
        Me.CB_Supplier_Adjustment.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Supplier_Adjustment.Location = New System.Drawing.Point(1019, 232)
        Me.CB_Supplier_Adjustment.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Supplier_Adjustment.Name = "CB_Supplier_Adjustment"
        Me.CB_Supplier_Adjustment.Size = New System.Drawing.Size(176, 24)
        Me.CB_Supplier_Adjustment.TabIndex = 18631
        Me.CB_Supplier_Adjustment.Text = "SUPPLIER ADJUSTMENT"
        Me.CB_Supplier_Adjustment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Supplier_Adjustment.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CB_Supplier_Adjustment.UseVisualStyleBackColor = True
        '
        'T_New_Supplier_Name
        '
        Me.T_New_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_New_Supplier_Name.Location = New System.Drawing.Point(255, 324)
        Me.T_New_Supplier_Name.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_New_Supplier_Name.Name = "T_New_Supplier_Name"
        Me.T_New_Supplier_Name.Size = New System.Drawing.Size(256, 22)
        Me.T_New_Supplier_Name.TabIndex = 18628
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(252, 304)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(154, 17)
        Me.Label16.TabIndex = 18629
        Me.Label16.Text = "NEW SUPPLIER NAME"
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(22, 321)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.Size = New System.Drawing.Size(220, 22)
        Me.T_Supplier_Name.TabIndex = 18626
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(20, 301)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(187, 17)
        Me.Label15.TabIndex = 18627
        Me.Label15.Text = "ORIGINAL SUPPLIER NAME"
        '
        'CB_Set_Pieces
        '
        Me.CB_Set_Pieces.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Set_Pieces.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Set_Pieces.ForeColor = System.Drawing.Color.Black
        Me.CB_Set_Pieces.FormattingEnabled = True
        Me.CB_Set_Pieces.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.CB_Set_Pieces.Location = New System.Drawing.Point(499, 152)
        Me.CB_Set_Pieces.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Set_Pieces.Name = "CB_Set_Pieces"
        Me.CB_Set_Pieces.Size = New System.Drawing.Size(72, 24)
        Me.CB_Set_Pieces.TabIndex = 18624
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(498, 132)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(66, 17)
        Me.Label17.TabIndex = 18623
        Me.Label17.Text = "SET PCS"
        '
        'BP_Print_Barcode
        '
        Me.BP_Print_Barcode.BackgroundImage = CType(resources.GetObject("BP_Print_Barcode.BackgroundImage"), System.Drawing.Image)
        Me.BP_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.BP_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Print_Barcode.ForeColor = System.Drawing.Color.Black
        Me.BP_Print_Barcode.Location = New System.Drawing.Point(1094, 68)
        Me.BP_Print_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Print_Barcode.Name = "BP_Print_Barcode"
        Me.BP_Print_Barcode.Size = New System.Drawing.Size(53, 42)
        Me.BP_Print_Barcode.TabIndex = 1959
        Me.BP_Print_Barcode.UseVisualStyleBackColor = True
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(422, 152)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(69, 22)
        Me.T_QTY.TabIndex = 1958
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(428, 132)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 17)
        Me.Label11.TabIndex = 1957
        Me.Label11.Text = "QTY"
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
        Me.BP_Upload_Image.Location = New System.Drawing.Point(1058, 10)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(50, 50)
        Me.BP_Upload_Image.TabIndex = 1873
        Me.BP_Upload_Image.UseVisualStyleBackColor = False
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1201, 10)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(132, 134)
        Me.PB_Gallery1.TabIndex = 1872
        Me.PB_Gallery1.TabStop = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(671, 88)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(92, 24)
        Me.CB_Stock_Type.TabIndex = 1870
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(668, 69)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 17)
        Me.Label9.TabIndex = 1871
        Me.Label9.Text = "STOCK TYPE"
        '
        'T_Margin_Profit_Percentage
        '
        Me.T_Margin_Profit_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Margin_Profit_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Margin_Profit_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Margin_Profit_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Margin_Profit_Percentage.Location = New System.Drawing.Point(422, 206)
        Me.T_Margin_Profit_Percentage.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Margin_Profit_Percentage.Name = "T_Margin_Profit_Percentage"
        Me.T_Margin_Profit_Percentage.Size = New System.Drawing.Size(148, 22)
        Me.T_Margin_Profit_Percentage.TabIndex = 1865
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(425, 188)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 17)
        Me.Label4.TabIndex = 1866
        Me.Label4.Text = "% MARGIN PROFIT"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(929, 30)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(112, 24)
        Me.CB_SIZE.TabIndex = 1862
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(776, 69)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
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
        Me.CB_COLOR.Location = New System.Drawing.Point(776, 88)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(132, 24)
        Me.CB_COLOR.TabIndex = 1861
        '
        'T_Barcode
        '
        Me.T_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode.Enabled = False
        Me.T_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode.Location = New System.Drawing.Point(16, 88)
        Me.T_Barcode.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Barcode.Name = "T_Barcode"
        Me.T_Barcode.ReadOnly = True
        Me.T_Barcode.Size = New System.Drawing.Size(120, 22)
        Me.T_Barcode.TabIndex = 1852
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(14, 69)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 17)
        Me.Label2.TabIndex = 1854
        Me.Label2.Text = "BARCODE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(928, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 17)
        Me.Label6.TabIndex = 1864
        Me.Label6.Text = "SIZE"
        '
        'T_Labor_Selling_Price_USD
        '
        Me.T_Labor_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_USD.Location = New System.Drawing.Point(252, 153)
        Me.T_Labor_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Labor_Selling_Price_USD.Name = "T_Labor_Selling_Price_USD"
        Me.T_Labor_Selling_Price_USD.Size = New System.Drawing.Size(163, 22)
        Me.T_Labor_Selling_Price_USD.TabIndex = 1859
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(247, 133)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 17)
        Me.Label7.TabIndex = 1860
        Me.Label7.Text = "LABOR SELLING / GRAM"
        '
        'T_Labor_Cost_Price_Usd
        '
        Me.T_Labor_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Usd.Location = New System.Drawing.Point(18, 152)
        Me.T_Labor_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Labor_Cost_Price_Usd.Name = "T_Labor_Cost_Price_Usd"
        Me.T_Labor_Cost_Price_Usd.Size = New System.Drawing.Size(150, 22)
        Me.T_Labor_Cost_Price_Usd.TabIndex = 1857
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(20, 132)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 17)
        Me.Label5.TabIndex = 1858
        Me.Label5.Text = "LABOR COST / GRAM"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(422, 88)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(147, 22)
        Me.T_Weight_Gold.TabIndex = 1855
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(427, 69)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 17)
        Me.Label14.TabIndex = 1856
        Me.Label14.Text = "WEIGHT GOLD"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(140, 88)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(274, 22)
        Me.T_Description.TabIndex = 1851
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(138, 69)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 1853
        Me.Label13.Text = "DESCRIPTION"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(142, 30)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(270, 24)
        Me.CB_Category.TabIndex = 605
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(142, 11)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 17)
        Me.Label8.TabIndex = 606
        Me.Label8.Text = "CATEGORY"
        '
        'P_Add_Deduct
        '
        Me.P_Add_Deduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Add_Deduct.Controls.Add(Me.L_BARCODE)
        Me.P_Add_Deduct.Controls.Add(Me.T_Modified_Weight)
        Me.P_Add_Deduct.Controls.Add(Me.Label26)
        Me.P_Add_Deduct.Controls.Add(Me.B_Deduct_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.B_Add_QTY)
        Me.P_Add_Deduct.Controls.Add(Me.T_Modified_Qty)
        Me.P_Add_Deduct.Controls.Add(Me.Label25)
        Me.P_Add_Deduct.Location = New System.Drawing.Point(7, 683)
        Me.P_Add_Deduct.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Add_Deduct.Name = "P_Add_Deduct"
        Me.P_Add_Deduct.Size = New System.Drawing.Size(559, 73)
        Me.P_Add_Deduct.TabIndex = 18686
        '
        'L_BARCODE
        '
        Me.L_BARCODE.AutoSize = True
        Me.L_BARCODE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_BARCODE.ForeColor = System.Drawing.Color.Red
        Me.L_BARCODE.Location = New System.Drawing.Point(10, 2)
        Me.L_BARCODE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_BARCODE.Name = "L_BARCODE"
        Me.L_BARCODE.Size = New System.Drawing.Size(75, 17)
        Me.L_BARCODE.TabIndex = 18691
        Me.L_BARCODE.Text = "BARCODE"
        '
        'T_Modified_Weight
        '
        Me.T_Modified_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Weight.Location = New System.Drawing.Point(145, 46)
        Me.T_Modified_Weight.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Modified_Weight.Name = "T_Modified_Weight"
        Me.T_Modified_Weight.Size = New System.Drawing.Size(142, 22)
        Me.T_Modified_Weight.TabIndex = 18690
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(141, 26)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(132, 17)
        Me.Label26.TabIndex = 18689
        Me.Label26.Text = "MODIFIED WEIGHT"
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
        Me.B_Deduct_Qty.Location = New System.Drawing.Point(444, 27)
        Me.B_Deduct_Qty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Deduct_Qty.Name = "B_Deduct_Qty"
        Me.B_Deduct_Qty.Size = New System.Drawing.Size(109, 41)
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
        Me.B_Add_QTY.Location = New System.Drawing.Point(298, 26)
        Me.B_Add_QTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Add_QTY.Name = "B_Add_QTY"
        Me.B_Add_QTY.Size = New System.Drawing.Size(109, 41)
        Me.B_Add_QTY.TabIndex = 18686
        Me.B_Add_QTY.Text = "ADD"
        Me.B_Add_QTY.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Add_QTY.UseCompatibleTextRendering = True
        Me.B_Add_QTY.UseVisualStyleBackColor = True
        '
        'T_Modified_Qty
        '
        Me.T_Modified_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Modified_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Modified_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Modified_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Modified_Qty.Location = New System.Drawing.Point(7, 46)
        Me.T_Modified_Qty.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Modified_Qty.Name = "T_Modified_Qty"
        Me.T_Modified_Qty.Size = New System.Drawing.Size(121, 22)
        Me.T_Modified_Qty.TabIndex = 18687
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(7, 27)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 17)
        Me.Label25.TabIndex = 18686
        Me.Label25.Text = "MODIFIED QTY"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle8
        Me.DG.Location = New System.Drawing.Point(-1, 95)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1312, 217)
        Me.DG.TabIndex = 1968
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
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(484, 48)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(75, 17)
        Me.Label27.TabIndex = 18691
        Me.Label27.Text = "SUPPLIER"
        '
        'CB_Supplier
        '
        Me.CB_Supplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Supplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_Supplier.ForeColor = System.Drawing.Color.Black
        Me.CB_Supplier.FormattingEnabled = True
        Me.CB_Supplier.Location = New System.Drawing.Point(487, 65)
        Me.CB_Supplier.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Supplier.Name = "CB_Supplier"
        Me.CB_Supplier.Size = New System.Drawing.Size(170, 25)
        Me.CB_Supplier.TabIndex = 18690
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_1)
        Me.GroupBox2.Controls.Add(Me.T_NUM)
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(1146, 14)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox2.Size = New System.Drawing.Size(136, 75)
        Me.GroupBox2.TabIndex = 18692
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "QUANTITY"
        '
        'RB_QTY_Less_1
        '
        Me.RB_QTY_Less_1.AutoSize = True
        Me.RB_QTY_Less_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_QTY_Less_1.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Less_1.Location = New System.Drawing.Point(23, 43)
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
        Me.T_NUM.Location = New System.Drawing.Point(72, 43)
        Me.T_NUM.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_NUM.Name = "T_NUM"
        Me.T_NUM.Size = New System.Drawing.Size(39, 22)
        Me.T_NUM.TabIndex = 300
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.Black
        Me.RB_Qty_All.Location = New System.Drawing.Point(72, 22)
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
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.Black
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(23, 23)
        Me.RB_QTY_Greater_Zero.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(46, 21)
        Me.RB_QTY_Greater_Zero.TabIndex = 265
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'P_Scroll
        '
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Up)
        Me.P_Scroll.Controls.Add(Me.BP_Scroll_Down)
        Me.P_Scroll.Location = New System.Drawing.Point(1327, 93)
        Me.P_Scroll.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.P_Scroll.Name = "P_Scroll"
        Me.P_Scroll.Size = New System.Drawing.Size(73, 145)
        Me.P_Scroll.TabIndex = 18757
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
        Me.BP_Scroll_Up.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(10, 3)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(58, 47)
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
        Me.BP_Scroll_Down.ForeColor = System.Drawing.Color.Black
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(10, 83)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(58, 47)
        Me.BP_Scroll_Down.TabIndex = 18693
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.CB_ALL_DATES)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox1.Size = New System.Drawing.Size(296, 87)
        Me.GroupBox1.TabIndex = 18758
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ITEM CREATION DATE"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(124, 27)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(48, 17)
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
        Me.CB_ALL_DATES.Location = New System.Drawing.Point(6, 34)
        Me.CB_ALL_DATES.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_ALL_DATES.Name = "CB_ALL_DATES"
        Me.CB_ALL_DATES.Size = New System.Drawing.Size(102, 21)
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
        Me.DTP_From.Location = New System.Drawing.Point(182, 24)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(108, 22)
        Me.DTP_From.TabIndex = 250
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(124, 58)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(28, 17)
        Me.Label40.TabIndex = 253
        Me.Label40.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(182, 54)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(108, 22)
        Me.DTP_TO.TabIndex = 252
        '
        'CB_S_Collection
        '
        Me.CB_S_Collection.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Collection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_S_Collection.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Collection.FormattingEnabled = True
        Me.CB_S_Collection.Location = New System.Drawing.Point(809, 22)
        Me.CB_S_Collection.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_S_Collection.Name = "CB_S_Collection"
        Me.CB_S_Collection.Size = New System.Drawing.Size(150, 25)
        Me.CB_S_Collection.TabIndex = 18760
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(809, 3)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(95, 17)
        Me.Label30.TabIndex = 18759
        Me.Label30.Text = "COLLECTION"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(671, 48)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 17)
        Me.Label33.TabIndex = 18762
        Me.Label33.Text = "MODEL"
        '
        'T_S_Model
        '
        Me.T_S_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_S_Model.ForeColor = System.Drawing.Color.Black
        Me.T_S_Model.Location = New System.Drawing.Point(676, 65)
        Me.T_S_Model.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_Model.Name = "T_S_Model"
        Me.T_S_Model.Size = New System.Drawing.Size(120, 23)
        Me.T_S_Model.TabIndex = 18761
        '
        'L_Warehouse_Search
        '
        Me.L_Warehouse_Search.AutoSize = True
        Me.L_Warehouse_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Warehouse_Search.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse_Search.Location = New System.Drawing.Point(809, 48)
        Me.L_Warehouse_Search.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Warehouse_Search.Name = "L_Warehouse_Search"
        Me.L_Warehouse_Search.Size = New System.Drawing.Size(98, 17)
        Me.L_Warehouse_Search.TabIndex = 18763
        Me.L_Warehouse_Search.Text = "WAREHOUSE"
        '
        'CB_Warehouse_Search
        '
        Me.CB_Warehouse_Search.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Warehouse_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Warehouse_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.CB_Warehouse_Search.ForeColor = System.Drawing.Color.Black
        Me.CB_Warehouse_Search.FormattingEnabled = True
        Me.CB_Warehouse_Search.Location = New System.Drawing.Point(812, 65)
        Me.CB_Warehouse_Search.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CB_Warehouse_Search.Name = "CB_Warehouse_Search"
        Me.CB_Warehouse_Search.Size = New System.Drawing.Size(146, 25)
        Me.CB_Warehouse_Search.TabIndex = 18764
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.Gray
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1225, 692)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(109, 41)
        Me.B_Close1.TabIndex = 2006
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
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
        Me.B_Search.Location = New System.Drawing.Point(1291, 20)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(136, 56)
        Me.B_Search.TabIndex = 1987
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(674, 3)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 17)
        Me.Label34.TabIndex = 18766
        Me.Label34.Text = "EXTERNAL REF#"
        '
        'T_S_External_Ref_Number
        '
        Me.T_S_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.T_S_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_S_External_Ref_Number.Location = New System.Drawing.Point(676, 22)
        Me.T_S_External_Ref_Number.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_S_External_Ref_Number.Name = "T_S_External_Ref_Number"
        Me.T_S_External_Ref_Number.Size = New System.Drawing.Size(120, 23)
        Me.T_S_External_Ref_Number.TabIndex = 18765
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T_Weight_MAX)
        Me.GroupBox4.Controls.Add(Me.CB_Weight_Range)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.T_Weight_MIN)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(961, 7)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.GroupBox4.Size = New System.Drawing.Size(174, 87)
        Me.GroupBox4.TabIndex = 18792
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "WEIGHT RANGE"
        '
        'T_Weight_MAX
        '
        Me.T_Weight_MAX.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_MAX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_MAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight_MAX.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_MAX.Location = New System.Drawing.Point(113, 50)
        Me.T_Weight_MAX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight_MAX.Name = "T_Weight_MAX"
        Me.T_Weight_MAX.Size = New System.Drawing.Size(54, 22)
        Me.T_Weight_MAX.TabIndex = 301
        '
        'CB_Weight_Range
        '
        Me.CB_Weight_Range.AutoSize = True
        Me.CB_Weight_Range.BackColor = System.Drawing.Color.Gray
        Me.CB_Weight_Range.ForeColor = System.Drawing.Color.White
        Me.CB_Weight_Range.Location = New System.Drawing.Point(6, 22)
        Me.CB_Weight_Range.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.CB_Weight_Range.Name = "CB_Weight_Range"
        Me.CB_Weight_Range.Size = New System.Drawing.Size(129, 21)
        Me.CB_Weight_Range.TabIndex = 18781
        Me.CB_Weight_Range.Text = "Weight Between"
        Me.CB_Weight_Range.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(60, 54)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 17)
        Me.Label10.TabIndex = 18780
        Me.Label10.Text = ">=     <="
        '
        'T_Weight_MIN
        '
        Me.T_Weight_MIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_MIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_MIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight_MIN.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_MIN.Location = New System.Drawing.Point(4, 51)
        Me.T_Weight_MIN.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Weight_MIN.Name = "T_Weight_MIN"
        Me.T_Weight_MIN.Size = New System.Drawing.Size(54, 22)
        Me.T_Weight_MIN.TabIndex = 300
        '
        'T_Other4
        '
        Me.T_Other4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other4.ForeColor = System.Drawing.Color.Black
        Me.T_Other4.Location = New System.Drawing.Point(1038, 718)
        Me.T_Other4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other4.Name = "T_Other4"
        Me.T_Other4.Size = New System.Drawing.Size(150, 22)
        Me.T_Other4.TabIndex = 18840
        '
        'L_Other4
        '
        Me.L_Other4.AutoSize = True
        Me.L_Other4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other4.Location = New System.Drawing.Point(1038, 700)
        Me.L_Other4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other4.Name = "L_Other4"
        Me.L_Other4.Size = New System.Drawing.Size(52, 17)
        Me.L_Other4.TabIndex = 18841
        Me.L_Other4.Text = "Other4"
        '
        'T_Other3
        '
        Me.T_Other3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Other3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Other3.ForeColor = System.Drawing.Color.Black
        Me.T_Other3.Location = New System.Drawing.Point(884, 718)
        Me.T_Other3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.T_Other3.Name = "T_Other3"
        Me.T_Other3.Size = New System.Drawing.Size(150, 22)
        Me.T_Other3.TabIndex = 18838
        '
        'L_Other3
        '
        Me.L_Other3.AutoSize = True
        Me.L_Other3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other3.Location = New System.Drawing.Point(884, 700)
        Me.L_Other3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other3.Name = "L_Other3"
        Me.L_Other3.Size = New System.Drawing.Size(52, 17)
        Me.L_Other3.TabIndex = 18839
        Me.L_Other3.Text = "Other3"
        '
        'CB_Other2
        '
        Me.CB_Other2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other2.ForeColor = System.Drawing.Color.Black
        Me.CB_Other2.FormattingEnabled = True
        Me.CB_Other2.Location = New System.Drawing.Point(731, 717)
        Me.CB_Other2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other2.Name = "CB_Other2"
        Me.CB_Other2.Size = New System.Drawing.Size(149, 24)
        Me.CB_Other2.TabIndex = 18836
        '
        'L_Other2
        '
        Me.L_Other2.AutoSize = True
        Me.L_Other2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other2.Location = New System.Drawing.Point(730, 698)
        Me.L_Other2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other2.Name = "L_Other2"
        Me.L_Other2.Size = New System.Drawing.Size(52, 17)
        Me.L_Other2.TabIndex = 18837
        Me.L_Other2.Text = "Other2"
        '
        'CB_Other1
        '
        Me.CB_Other1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Other1.ForeColor = System.Drawing.Color.Black
        Me.CB_Other1.FormattingEnabled = True
        Me.CB_Other1.Location = New System.Drawing.Point(578, 717)
        Me.CB_Other1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CB_Other1.Name = "CB_Other1"
        Me.CB_Other1.Size = New System.Drawing.Size(150, 24)
        Me.CB_Other1.TabIndex = 18834
        '
        'L_Other1
        '
        Me.L_Other1.AutoSize = True
        Me.L_Other1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.L_Other1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Other1.Location = New System.Drawing.Point(578, 698)
        Me.L_Other1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Other1.Name = "L_Other1"
        Me.L_Other1.Size = New System.Drawing.Size(52, 17)
        Me.L_Other1.TabIndex = 18835
        Me.L_Other1.Text = "Other1"
        '
        'Frm_Operations_Inventory_Maintenance_Gold
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.T_Other4)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.L_Other4)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.T_S_External_Ref_Number)
        Me.Controls.Add(Me.L_Warehouse_Search)
        Me.Controls.Add(Me.T_Other3)
        Me.Controls.Add(Me.CB_Warehouse_Search)
        Me.Controls.Add(Me.L_Other3)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.T_S_Model)
        Me.Controls.Add(Me.CB_S_Collection)
        Me.Controls.Add(Me.CB_Other2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.L_Other2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.P_Scroll)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CB_Other1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.L_Other1)
        Me.Controls.Add(Me.CB_Supplier)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.P_Add_Deduct)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.T_S_Description)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_S_Barcode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "Frm_Operations_Inventory_Maintenance_Gold"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory Maintenance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PB_QR_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Add_Deduct.ResumeLayout(False)
        Me.P_Add_Deduct.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.P_Scroll.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
