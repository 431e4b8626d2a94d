Partial Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Sales_Order))
        Me.P_Stock_Filter = New System.Windows.Forms.Panel()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CB_Location = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.T_S_Model = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Description_Search = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.L_Warehouse = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.T_S_Barcode = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.P_Stone = New System.Windows.Forms.Panel()
        Me.T_Stone_Qty = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Carat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.P_Discount = New System.Windows.Forms.Panel()
        Me.P_Certificate = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Appraised_Price = New System.Windows.Forms.TextBox()
        Me.CB_Card = New System.Windows.Forms.CheckBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Mobile_Certificate = New System.Windows.Forms.TextBox()
        Me.T_Name_Certificate = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.B_Print_Certificate = New System.Windows.Forms.Button()
        Me.CB_Include_Price = New System.Windows.Forms.CheckBox()
        Me.L_Price_Secondary = New System.Windows.Forms.Label()
        Me.T_Price_Secondary = New System.Windows.Forms.TextBox()
        Me.L_Price_TTC = New System.Windows.Forms.Label()
        Me.T_Price_TTC = New System.Windows.Forms.TextBox()
        Me.B_Delete_Item = New System.Windows.Forms.Button()
        Me.B_Set_Discount = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Item_Discount = New System.Windows.Forms.TextBox()
        Me.P_Split_Charges = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Total_Money = New System.Windows.Forms.TextBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.L_Total = New System.Windows.Forms.Label()
        Me.L_Order_Number = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_Services = New System.Windows.Forms.RadioButton()
        Me.RB_Gems_Inventory = New System.Windows.Forms.RadioButton()
        Me.RB_Jewelry_Inventory = New System.Windows.Forms.RadioButton()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.P_Bulk = New System.Windows.Forms.Panel()
        Me.T_SELLING_PRICE_PER_GRAM = New System.Windows.Forms.TextBox()
        Me.L_SELLING_PRICE_PER_GRAM = New System.Windows.Forms.Label()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.L_Weight = New System.Windows.Forms.Label()
        Me.P_Description = New System.Windows.Forms.Panel()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Update_Description = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L_Balance = New System.Windows.Forms.Label()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.L_Total_Qty = New System.Windows.Forms.Label()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.P_Buttons = New System.Windows.Forms.Panel()
        Me.CB_Send_Whatsapp = New System.Windows.Forms.CheckBox()
        Me.CB_Print_Invoice_Receipt2 = New System.Windows.Forms.CheckBox()
        Me.CB_Invoice_Template3 = New System.Windows.Forms.CheckBox()
        Me.CB_Invoice_Template2 = New System.Windows.Forms.CheckBox()
        Me.CB_Print_Invoice_Receipt = New System.Windows.Forms.CheckBox()
        Me.CB_Print_A4 = New System.Windows.Forms.CheckBox()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.B_Visa = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.B_Cash = New System.Windows.Forms.Button()
        Me.B_Credit_Order = New System.Windows.Forms.Button()
        Me.CB_Gold_Purchase = New System.Windows.Forms.CheckBox()
        Me.P_Payment_Reminder = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB_Payment_Reminders = New System.Windows.Forms.ComboBox()
        Me.T_Total_VAT = New System.Windows.Forms.TextBox()
        Me.L_VAT = New System.Windows.Forms.Label()
        Me.T_Total_TTC = New System.Windows.Forms.TextBox()
        Me.L_Total_TTC = New System.Windows.Forms.Label()
        Me.DG_Menu = New System.Windows.Forms.DataGridView()
        Me.DG_FAST_HEADER = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Source = New System.Windows.Forms.ComboBox()
        Me.P_Split_Item_Discount = New System.Windows.Forms.Panel()
        Me.T_New_Money_Price = New System.Windows.Forms.TextBox()
        Me.B_Delete_Item_Money = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.B_Set_Disount_Money = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_INVOICE_REMARKS = New System.Windows.Forms.TextBox()
        Me.P_Receipt_Voucher = New System.Windows.Forms.Panel()
        Me.CB_RV_RECEIPT_A4 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CB_RV_Receipt = New System.Windows.Forms.CheckBox()
        Me.P_VISA = New System.Windows.Forms.Panel()
        Me.DG_CARD = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Total_Gold_995 = New System.Windows.Forms.TextBox()
        Me.L_Total_Gold_995 = New System.Windows.Forms.Label()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.P_Extra_Invoice_Layout = New System.Windows.Forms.Panel()
        Me.CB_No_Specs = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CB_I_No_Price = New System.Windows.Forms.CheckBox()
        Me.T_Gold_Price_Per_Gram = New System.Windows.Forms.TextBox()
        Me.L_Gold_Price_Per_Gram = New System.Windows.Forms.Label()
        Me.B_ADMIN_ACCESS = New System.Windows.Forms.Button()
        Me.B_BILL_ITEM = New System.Windows.Forms.Button()
        Me.BP_Scroll_Down = New System.Windows.Forms.Button()
        Me.BP_Scroll_Up = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CB_Split_Charges = New System.Windows.Forms.CheckBox()
        Me.BP_Load_Client = New System.Windows.Forms.Button()
        Me.CB_Stop_Sales_TAX = New System.Windows.Forms.CheckBox()
        Me.P_Dynamic_Pricing = New System.Windows.Forms.Panel()
        Me.T_DP_Loss = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CB_Purity = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_DP_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_DP_Gold = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.B_DP_CANCEL = New System.Windows.Forms.Button()
        Me.T_DP_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_DP_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_DP_Description = New System.Windows.Forms.TextBox()
        Me.B_DO_Proceed = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Remaining = New System.Windows.Forms.TextBox()
        Me.L_REMAINING = New System.Windows.Forms.Label()
        Me.P_Discount_On_Total = New System.Windows.Forms.Panel()
        Me.T_NEW_TOTAL = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.B_APPLY_NEW_DISCOUNT = New System.Windows.Forms.Button()
        Me.rfidReaderBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_Suffix = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_Prefix = New System.Windows.Forms.TextBox()
        Me.T_Barcode_Encoded = New System.Windows.Forms.TextBox()
        Me.L_Encoded = New System.Windows.Forms.Label()
        Me.L_Status = New System.Windows.Forms.Label()
        Me.P_Stock_Filter.SuspendLayout()
        Me.P_Stone.SuspendLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Discount.SuspendLayout()
        Me.P_Certificate.SuspendLayout()
        Me.P_Split_Charges.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Bulk.SuspendLayout()
        Me.P_Description.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Buttons.SuspendLayout()
        Me.P_Payment_Reminder.SuspendLayout()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Split_Item_Discount.SuspendLayout()
        Me.P_Receipt_Voucher.SuspendLayout()
        Me.P_VISA.SuspendLayout()
        CType(Me.DG_CARD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Extra_Invoice_Layout.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Dynamic_Pricing.SuspendLayout()
        Me.P_Discount_On_Total.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Stock_Filter
        '
        Me.P_Stock_Filter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Stock_Filter.Controls.Add(Me.B_Search)
        Me.P_Stock_Filter.Controls.Add(Me.Label30)
        Me.P_Stock_Filter.Controls.Add(Me.CB_Location)
        Me.P_Stock_Filter.Controls.Add(Me.Label16)
        Me.P_Stock_Filter.Controls.Add(Me.T_External_Ref_Number)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Model)
        Me.P_Stock_Filter.Controls.Add(Me.Label10)
        Me.P_Stock_Filter.Controls.Add(Me.T_Description_Search)
        Me.P_Stock_Filter.Controls.Add(Me.Label6)
        Me.P_Stock_Filter.Controls.Add(Me.L_Warehouse)
        Me.P_Stock_Filter.Controls.Add(Me.CB_Warehouse)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Barcode)
        Me.P_Stock_Filter.Controls.Add(Me.Label23)
        Me.P_Stock_Filter.Controls.Add(Me.Label29)
        Me.P_Stock_Filter.Controls.Add(Me.CB_S_Category)
        Me.P_Stock_Filter.Controls.Add(Me.P_Stone)
        Me.P_Stock_Filter.Location = New System.Drawing.Point(508, 6)
        Me.P_Stock_Filter.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Stock_Filter.Name = "P_Stock_Filter"
        Me.P_Stock_Filter.Size = New System.Drawing.Size(1127, 112)
        Me.P_Stock_Filter.TabIndex = 1878
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(687, 7)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(201, 42)
        Me.B_Search.TabIndex = 18659
        Me.B_Search.Text = "SEARCH"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(683, 57)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 20)
        Me.Label30.TabIndex = 18692
        Me.Label30.Text = "Location"
        '
        'CB_Location
        '
        Me.CB_Location.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Location.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Location.ForeColor = System.Drawing.Color.Black
        Me.CB_Location.FormattingEnabled = True
        Me.CB_Location.Location = New System.Drawing.Point(683, 79)
        Me.CB_Location.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Location.Name = "CB_Location"
        Me.CB_Location.Size = New System.Drawing.Size(201, 28)
        Me.CB_Location.TabIndex = 18693
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(476, 60)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 20)
        Me.Label16.TabIndex = 18691
        Me.Label16.Text = "MODEL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(7, 78)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(155, 26)
        Me.T_External_Ref_Number.TabIndex = 18690
        '
        'T_S_Model
        '
        Me.T_S_Model.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Model.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Model.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Model.ForeColor = System.Drawing.Color.Black
        Me.T_S_Model.Location = New System.Drawing.Point(472, 81)
        Me.T_S_Model.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Model.Name = "T_S_Model"
        Me.T_S_Model.Size = New System.Drawing.Size(201, 26)
        Me.T_S_Model.TabIndex = 18688
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(8, 55)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 20)
        Me.Label10.TabIndex = 18689
        Me.Label10.Text = "EXTERNAL REF#"
        '
        'T_Description_Search
        '
        Me.T_Description_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description_Search.ForeColor = System.Drawing.Color.Black
        Me.T_Description_Search.Location = New System.Drawing.Point(175, 25)
        Me.T_Description_Search.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description_Search.Name = "T_Description_Search"
        Me.T_Description_Search.Size = New System.Drawing.Size(269, 26)
        Me.T_Description_Search.TabIndex = 18684
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(175, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 20)
        Me.Label6.TabIndex = 18685
        Me.Label6.Text = "DESCRIPTION"
        '
        'L_Warehouse
        '
        Me.L_Warehouse.AutoSize = True
        Me.L_Warehouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Warehouse.ForeColor = System.Drawing.Color.Black
        Me.L_Warehouse.Location = New System.Drawing.Point(472, 0)
        Me.L_Warehouse.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Warehouse.Name = "L_Warehouse"
        Me.L_Warehouse.Size = New System.Drawing.Size(119, 20)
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
        Me.CB_Warehouse.Location = New System.Drawing.Point(472, 23)
        Me.CB_Warehouse.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Warehouse.Name = "CB_Warehouse"
        Me.CB_Warehouse.Size = New System.Drawing.Size(201, 28)
        Me.CB_Warehouse.TabIndex = 18683
        '
        'T_S_Barcode
        '
        Me.T_S_Barcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Barcode.ForeColor = System.Drawing.Color.Black
        Me.T_S_Barcode.Location = New System.Drawing.Point(8, 25)
        Me.T_S_Barcode.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_S_Barcode.Name = "T_S_Barcode"
        Me.T_S_Barcode.Size = New System.Drawing.Size(147, 26)
        Me.T_S_Barcode.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(8, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 20)
        Me.Label23.TabIndex = 1934
        Me.Label23.Text = "BARCODE"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(175, 54)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 20)
        Me.Label29.TabIndex = 1935
        Me.Label29.Text = "CATEGORY"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(175, 78)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(268, 28)
        Me.CB_S_Category.TabIndex = 3
        '
        'P_Stone
        '
        Me.P_Stone.Controls.Add(Me.T_Stone_Qty)
        Me.P_Stone.Controls.Add(Me.Label5)
        Me.P_Stone.Controls.Add(Me.T_Carat)
        Me.P_Stone.Controls.Add(Me.Label1)
        Me.P_Stone.Location = New System.Drawing.Point(971, 0)
        Me.P_Stone.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Stone.Name = "P_Stone"
        Me.P_Stone.Size = New System.Drawing.Size(175, 107)
        Me.P_Stone.TabIndex = 1949
        '
        'T_Stone_Qty
        '
        Me.T_Stone_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Stone_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stone_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Stone_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Stone_Qty.Location = New System.Drawing.Point(13, 74)
        Me.T_Stone_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Stone_Qty.Name = "T_Stone_Qty"
        Me.T_Stone_Qty.Size = New System.Drawing.Size(133, 27)
        Me.T_Stone_Qty.TabIndex = 1941
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(13, 53)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 1942
        Me.Label5.Text = "STONE QTY"
        '
        'T_Carat
        '
        Me.T_Carat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Carat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Carat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Carat.ForeColor = System.Drawing.Color.Black
        Me.T_Carat.Location = New System.Drawing.Point(13, 23)
        Me.T_Carat.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Carat.Name = "T_Carat"
        Me.T_Carat.Size = New System.Drawing.Size(133, 27)
        Me.T_Carat.TabIndex = 1939
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 20)
        Me.Label1.TabIndex = 1940
        Me.Label1.Text = "CARAT"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(1711, 30)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 20)
        Me.Label8.TabIndex = 1880
        Me.Label8.Text = "QTY"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.2!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(1709, 52)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(85, 36)
        Me.T_Qty.TabIndex = 1881
        Me.T_Qty.Text = "1"
        Me.T_Qty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(7, 38)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(335, 23)
        Me.T_Client_Name.TabIndex = 1883
        Me.T_Client_Name.Text = "Press on the loupe to Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DG_Main
        '
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.ColumnHeadersHeight = 29
        Me.DG_Main.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Main.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Main.Location = New System.Drawing.Point(7, 135)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.ReadOnly = True
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 60
        Me.DG_Main.RowTemplate.Height = 80
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1629, 316)
        Me.DG_Main.TabIndex = 1826
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Text = "ADD"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 50
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 80
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(2080, 443)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(53, 32)
        Me.DG_DROP.TabIndex = 1937
        Me.DG_DROP.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(2080, 404)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(53, 32)
        Me.DG_Temp.TabIndex = 1938
        Me.DG_Temp.Visible = False
        '
        'P_Discount
        '
        Me.P_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Discount.Controls.Add(Me.P_Certificate)
        Me.P_Discount.Controls.Add(Me.L_Price_Secondary)
        Me.P_Discount.Controls.Add(Me.T_Price_Secondary)
        Me.P_Discount.Controls.Add(Me.L_Price_TTC)
        Me.P_Discount.Controls.Add(Me.T_Price_TTC)
        Me.P_Discount.Controls.Add(Me.B_Delete_Item)
        Me.P_Discount.Controls.Add(Me.B_Set_Discount)
        Me.P_Discount.Controls.Add(Me.Label28)
        Me.P_Discount.Controls.Add(Me.T_New_Price)
        Me.P_Discount.Controls.Add(Me.Label26)
        Me.P_Discount.Controls.Add(Me.T_Item_Discount)
        Me.P_Discount.Location = New System.Drawing.Point(1237, 562)
        Me.P_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Discount.Name = "P_Discount"
        Me.P_Discount.Size = New System.Drawing.Size(309, 352)
        Me.P_Discount.TabIndex = 1942
        Me.P_Discount.Visible = False
        '
        'P_Certificate
        '
        Me.P_Certificate.Controls.Add(Me.Label14)
        Me.P_Certificate.Controls.Add(Me.T_Appraised_Price)
        Me.P_Certificate.Controls.Add(Me.CB_Card)
        Me.P_Certificate.Controls.Add(Me.Label38)
        Me.P_Certificate.Controls.Add(Me.T_Mobile_Certificate)
        Me.P_Certificate.Controls.Add(Me.T_Name_Certificate)
        Me.P_Certificate.Controls.Add(Me.Label37)
        Me.P_Certificate.Controls.Add(Me.B_Print_Certificate)
        Me.P_Certificate.Controls.Add(Me.CB_Include_Price)
        Me.P_Certificate.Location = New System.Drawing.Point(5, 150)
        Me.P_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Certificate.Name = "P_Certificate"
        Me.P_Certificate.Size = New System.Drawing.Size(297, 193)
        Me.P_Certificate.TabIndex = 18654
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(125, 63)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(136, 18)
        Me.Label14.TabIndex = 77829
        Me.Label14.Text = "APPRAISAL PRICE"
        '
        'T_Appraised_Price
        '
        Me.T_Appraised_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Appraised_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Appraised_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Appraised_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Appraised_Price.Location = New System.Drawing.Point(125, 82)
        Me.T_Appraised_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Appraised_Price.Name = "T_Appraised_Price"
        Me.T_Appraised_Price.Size = New System.Drawing.Size(162, 26)
        Me.T_Appraised_Price.TabIndex = 77828
        '
        'CB_Card
        '
        Me.CB_Card.BackColor = System.Drawing.Color.Gray
        Me.CB_Card.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Card.ForeColor = System.Drawing.Color.White
        Me.CB_Card.Location = New System.Drawing.Point(144, 121)
        Me.CB_Card.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Card.Name = "CB_Card"
        Me.CB_Card.Size = New System.Drawing.Size(143, 22)
        Me.CB_Card.TabIndex = 77827
        Me.CB_Card.Text = "CARD"
        Me.CB_Card.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(8, 63)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 18)
        Me.Label38.TabIndex = 77826
        Me.Label38.Text = "MOBILE"
        '
        'T_Mobile_Certificate
        '
        Me.T_Mobile_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Mobile_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile_Certificate.Location = New System.Drawing.Point(8, 82)
        Me.T_Mobile_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Mobile_Certificate.Name = "T_Mobile_Certificate"
        Me.T_Mobile_Certificate.Size = New System.Drawing.Size(107, 26)
        Me.T_Mobile_Certificate.TabIndex = 77825
        '
        'T_Name_Certificate
        '
        Me.T_Name_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Certificate.Location = New System.Drawing.Point(8, 30)
        Me.T_Name_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Name_Certificate.Name = "T_Name_Certificate"
        Me.T_Name_Certificate.Size = New System.Drawing.Size(277, 26)
        Me.T_Name_Certificate.TabIndex = 77823
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(8, 6)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(177, 18)
        Me.Label37.TabIndex = 77824
        Me.Label37.Text = "NAME ON CERTIFICATE"
        '
        'B_Print_Certificate
        '
        Me.B_Print_Certificate.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Certificate.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print_Certificate.FlatAppearance.BorderSize = 0
        Me.B_Print_Certificate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Certificate.ForeColor = System.Drawing.Color.White
        Me.B_Print_Certificate.Location = New System.Drawing.Point(8, 150)
        Me.B_Print_Certificate.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Print_Certificate.Name = "B_Print_Certificate"
        Me.B_Print_Certificate.Size = New System.Drawing.Size(284, 39)
        Me.B_Print_Certificate.TabIndex = 18650
        Me.B_Print_Certificate.Text = "PRINT APPRAISAL"
        Me.B_Print_Certificate.UseVisualStyleBackColor = True
        '
        'CB_Include_Price
        '
        Me.CB_Include_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_Include_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Include_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Include_Price.ForeColor = System.Drawing.Color.White
        Me.CB_Include_Price.Location = New System.Drawing.Point(11, 121)
        Me.CB_Include_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Include_Price.Name = "CB_Include_Price"
        Me.CB_Include_Price.Size = New System.Drawing.Size(123, 23)
        Me.CB_Include_Price.TabIndex = 18651
        Me.CB_Include_Price.Text = "PRICE"
        Me.CB_Include_Price.UseVisualStyleBackColor = False
        '
        'L_Price_Secondary
        '
        Me.L_Price_Secondary.AutoSize = True
        Me.L_Price_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Price_Secondary.ForeColor = System.Drawing.Color.Black
        Me.L_Price_Secondary.Location = New System.Drawing.Point(9, 96)
        Me.L_Price_Secondary.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Price_Secondary.Name = "L_Price_Secondary"
        Me.L_Price_Secondary.Size = New System.Drawing.Size(93, 18)
        Me.L_Price_Secondary.TabIndex = 18657
        Me.L_Price_Secondary.Text = "NEW PRICE"
        '
        'T_Price_Secondary
        '
        Me.T_Price_Secondary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_Secondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_Secondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Price_Secondary.ForeColor = System.Drawing.Color.Black
        Me.T_Price_Secondary.Location = New System.Drawing.Point(9, 116)
        Me.T_Price_Secondary.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Price_Secondary.Name = "T_Price_Secondary"
        Me.T_Price_Secondary.Size = New System.Drawing.Size(127, 26)
        Me.T_Price_Secondary.TabIndex = 18656
        Me.T_Price_Secondary.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Price_TTC
        '
        Me.L_Price_TTC.AutoSize = True
        Me.L_Price_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Price_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Price_TTC.Location = New System.Drawing.Point(156, 96)
        Me.L_Price_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Price_TTC.Name = "L_Price_TTC"
        Me.L_Price_TTC.Size = New System.Drawing.Size(86, 18)
        Me.L_Price_TTC.TabIndex = 18655
        Me.L_Price_TTC.Text = "PRICE TTC"
        '
        'T_Price_TTC
        '
        Me.T_Price_TTC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_TTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Price_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Price_TTC.Location = New System.Drawing.Point(156, 116)
        Me.T_Price_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Price_TTC.Name = "T_Price_TTC"
        Me.T_Price_TTC.Size = New System.Drawing.Size(127, 26)
        Me.T_Price_TTC.TabIndex = 18654
        Me.T_Price_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Delete_Item
        '
        Me.B_Delete_Item.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Item.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item.Location = New System.Drawing.Point(157, 62)
        Me.B_Delete_Item.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Item.Name = "B_Delete_Item"
        Me.B_Delete_Item.Size = New System.Drawing.Size(123, 32)
        Me.B_Delete_Item.TabIndex = 18653
        Me.B_Delete_Item.Text = "DELETE"
        Me.B_Delete_Item.UseVisualStyleBackColor = True
        '
        'B_Set_Discount
        '
        Me.B_Set_Discount.BackColor = System.Drawing.Color.Gray
        Me.B_Set_Discount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Discount.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Set_Discount.FlatAppearance.BorderSize = 0
        Me.B_Set_Discount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Set_Discount.ForeColor = System.Drawing.Color.White
        Me.B_Set_Discount.Location = New System.Drawing.Point(9, 60)
        Me.B_Set_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Set_Discount.Name = "B_Set_Discount"
        Me.B_Set_Discount.Size = New System.Drawing.Size(128, 32)
        Me.B_Set_Discount.TabIndex = 18652
        Me.B_Set_Discount.Text = "SET DISC"
        Me.B_Set_Discount.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(9, 7)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(93, 18)
        Me.Label28.TabIndex = 1916
        Me.Label28.Text = "NEW PRICE"
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(9, 27)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(127, 26)
        Me.T_New_Price.TabIndex = 1915
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(157, 5)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 18)
        Me.Label26.TabIndex = 1914
        Me.Label26.Text = "ITEM DISC"
        '
        'T_Item_Discount
        '
        Me.T_Item_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Discount.Location = New System.Drawing.Point(157, 27)
        Me.T_Item_Discount.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Item_Discount.Name = "T_Item_Discount"
        Me.T_Item_Discount.Size = New System.Drawing.Size(123, 26)
        Me.T_Item_Discount.TabIndex = 305
        Me.T_Item_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Split_Charges
        '
        Me.P_Split_Charges.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Split_Charges.Controls.Add(Me.Label18)
        Me.P_Split_Charges.Controls.Add(Me.Label21)
        Me.P_Split_Charges.Controls.Add(Me.T_Total_Money)
        Me.P_Split_Charges.Location = New System.Drawing.Point(1237, 559)
        Me.P_Split_Charges.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Split_Charges.Name = "P_Split_Charges"
        Me.P_Split_Charges.Size = New System.Drawing.Size(310, 163)
        Me.P_Split_Charges.TabIndex = 77828
        Me.P_Split_Charges.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(149, 204)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(132, 17)
        Me.Label18.TabIndex = 1887
        Me.Label18.Text = "TOTAL GOLD(995)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(5, 204)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 17)
        Me.Label21.TabIndex = 1885
        Me.Label21.Text = "TOTAL MONEY"
        '
        'T_Total_Money
        '
        Me.T_Total_Money.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Money.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Money.Location = New System.Drawing.Point(5, 225)
        Me.T_Total_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Money.Name = "T_Total_Money"
        Me.T_Total_Money.ReadOnly = True
        Me.T_Total_Money.Size = New System.Drawing.Size(129, 26)
        Me.T_Total_Money.TabIndex = 1865
        '
        'T_Total
        '
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(1397, 463)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(145, 23)
        Me.T_Total.TabIndex = 1943
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total
        '
        Me.L_Total.AutoSize = True
        Me.L_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total.ForeColor = System.Drawing.Color.Black
        Me.L_Total.Location = New System.Drawing.Point(1261, 466)
        Me.L_Total.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total.Name = "L_Total"
        Me.L_Total.Size = New System.Drawing.Size(77, 20)
        Me.L_Total.TabIndex = 1944
        Me.L_Total.Text = "TOTAL $"
        '
        'L_Order_Number
        '
        Me.L_Order_Number.AutoSize = True
        Me.L_Order_Number.BackColor = System.Drawing.Color.White
        Me.L_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Order_Number.Location = New System.Drawing.Point(8, 9)
        Me.L_Order_Number.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Order_Number.Name = "L_Order_Number"
        Me.L_Order_Number.Size = New System.Drawing.Size(79, 20)
        Me.L_Order_Number.TabIndex = 1946
        Me.L_Order_Number.Text = "ORDER#"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.RB_Services)
        Me.Panel1.Controls.Add(Me.RB_Gems_Inventory)
        Me.Panel1.Controls.Add(Me.RB_Jewelry_Inventory)
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Location = New System.Drawing.Point(368, 7)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(130, 110)
        Me.Panel1.TabIndex = 1947
        '
        'RB_Services
        '
        Me.RB_Services.AutoSize = True
        Me.RB_Services.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Services.ForeColor = System.Drawing.Color.Black
        Me.RB_Services.Location = New System.Drawing.Point(5, 66)
        Me.RB_Services.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Services.Name = "RB_Services"
        Me.RB_Services.Size = New System.Drawing.Size(113, 24)
        Me.RB_Services.TabIndex = 1988
        Me.RB_Services.Text = "SERVICES"
        Me.RB_Services.UseVisualStyleBackColor = True
        '
        'RB_Gems_Inventory
        '
        Me.RB_Gems_Inventory.AutoSize = True
        Me.RB_Gems_Inventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gems_Inventory.ForeColor = System.Drawing.Color.Black
        Me.RB_Gems_Inventory.Location = New System.Drawing.Point(5, 34)
        Me.RB_Gems_Inventory.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Gems_Inventory.Name = "RB_Gems_Inventory"
        Me.RB_Gems_Inventory.Size = New System.Drawing.Size(79, 24)
        Me.RB_Gems_Inventory.TabIndex = 6
        Me.RB_Gems_Inventory.Text = "GEMS"
        Me.RB_Gems_Inventory.UseVisualStyleBackColor = True
        '
        'RB_Jewelry_Inventory
        '
        Me.RB_Jewelry_Inventory.AutoSize = True
        Me.RB_Jewelry_Inventory.Checked = True
        Me.RB_Jewelry_Inventory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Jewelry_Inventory.ForeColor = System.Drawing.Color.Black
        Me.RB_Jewelry_Inventory.Location = New System.Drawing.Point(5, 2)
        Me.RB_Jewelry_Inventory.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.RB_Jewelry_Inventory.Name = "RB_Jewelry_Inventory"
        Me.RB_Jewelry_Inventory.Size = New System.Drawing.Size(109, 24)
        Me.RB_Jewelry_Inventory.TabIndex = 4
        Me.RB_Jewelry_Inventory.TabStop = True
        Me.RB_Jewelry_Inventory.Text = "JEWELRY"
        Me.RB_Jewelry_Inventory.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(-619, -14)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1429, 124)
        Me.DataGridView1.TabIndex = 1987
        '
        'P_Bulk
        '
        Me.P_Bulk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Bulk.Controls.Add(Me.T_SELLING_PRICE_PER_GRAM)
        Me.P_Bulk.Controls.Add(Me.L_SELLING_PRICE_PER_GRAM)
        Me.P_Bulk.Controls.Add(Me.B_Proceed)
        Me.P_Bulk.Controls.Add(Me.T_Weight)
        Me.P_Bulk.Controls.Add(Me.L_Weight)
        Me.P_Bulk.Location = New System.Drawing.Point(12, 462)
        Me.P_Bulk.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Bulk.Name = "P_Bulk"
        Me.P_Bulk.Size = New System.Drawing.Size(563, 89)
        Me.P_Bulk.TabIndex = 1936
        Me.P_Bulk.Visible = False
        '
        'T_SELLING_PRICE_PER_GRAM
        '
        Me.T_SELLING_PRICE_PER_GRAM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_SELLING_PRICE_PER_GRAM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SELLING_PRICE_PER_GRAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SELLING_PRICE_PER_GRAM.ForeColor = System.Drawing.Color.Black
        Me.T_SELLING_PRICE_PER_GRAM.Location = New System.Drawing.Point(191, 36)
        Me.T_SELLING_PRICE_PER_GRAM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_SELLING_PRICE_PER_GRAM.Name = "T_SELLING_PRICE_PER_GRAM"
        Me.T_SELLING_PRICE_PER_GRAM.Size = New System.Drawing.Size(169, 30)
        Me.T_SELLING_PRICE_PER_GRAM.TabIndex = 18632
        '
        'L_SELLING_PRICE_PER_GRAM
        '
        Me.L_SELLING_PRICE_PER_GRAM.AutoSize = True
        Me.L_SELLING_PRICE_PER_GRAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_SELLING_PRICE_PER_GRAM.ForeColor = System.Drawing.Color.Black
        Me.L_SELLING_PRICE_PER_GRAM.Location = New System.Drawing.Point(191, 12)
        Me.L_SELLING_PRICE_PER_GRAM.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_SELLING_PRICE_PER_GRAM.Name = "L_SELLING_PRICE_PER_GRAM"
        Me.L_SELLING_PRICE_PER_GRAM.Size = New System.Drawing.Size(158, 20)
        Me.L_SELLING_PRICE_PER_GRAM.TabIndex = 18633
        Me.L_SELLING_PRICE_PER_GRAM.Text = "SELLING PRICE /G"
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(395, 15)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(147, 55)
        Me.B_Proceed.TabIndex = 18631
        Me.B_Proceed.Text = "PROCEED"
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(11, 34)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(159, 30)
        Me.T_Weight.TabIndex = 2
        '
        'L_Weight
        '
        Me.L_Weight.AutoSize = True
        Me.L_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Weight.ForeColor = System.Drawing.Color.Black
        Me.L_Weight.Location = New System.Drawing.Point(11, 11)
        Me.L_Weight.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Weight.Name = "L_Weight"
        Me.L_Weight.Size = New System.Drawing.Size(76, 20)
        Me.L_Weight.TabIndex = 1934
        Me.L_Weight.Text = "WEIGHT"
        '
        'P_Description
        '
        Me.P_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Description.Controls.Add(Me.T_Description)
        Me.P_Description.Controls.Add(Me.B_Update_Description)
        Me.P_Description.Controls.Add(Me.Label4)
        Me.P_Description.Location = New System.Drawing.Point(413, 460)
        Me.P_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Description.Name = "P_Description"
        Me.P_Description.Size = New System.Drawing.Size(585, 89)
        Me.P_Description.TabIndex = 18632
        Me.P_Description.Visible = False
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(5, 34)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(399, 27)
        Me.T_Description.TabIndex = 2
        '
        'B_Update_Description
        '
        Me.B_Update_Description.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Description.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Description.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Update_Description.FlatAppearance.BorderSize = 0
        Me.B_Update_Description.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update_Description.ForeColor = System.Drawing.Color.White
        Me.B_Update_Description.Location = New System.Drawing.Point(429, 16)
        Me.B_Update_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Update_Description.Name = "B_Update_Description"
        Me.B_Update_Description.Size = New System.Drawing.Size(147, 55)
        Me.B_Update_Description.TabIndex = 18649
        Me.B_Update_Description.Text = "UPDATE "
        Me.B_Update_Description.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(5, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 20)
        Me.Label4.TabIndex = 1934
        Me.Label4.Text = "DESCRIPTION"
        '
        'L_Balance
        '
        Me.L_Balance.AutoSize = True
        Me.L_Balance.BackColor = System.Drawing.Color.White
        Me.L_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_Balance.Location = New System.Drawing.Point(8, 66)
        Me.L_Balance.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Balance.Name = "L_Balance"
        Me.L_Balance.Size = New System.Drawing.Size(93, 20)
        Me.L_Balance.TabIndex = 18651
        Me.L_Balance.Text = "BALANCE "
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(2080, 484)
        Me.DG.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.Size = New System.Drawing.Size(53, 32)
        Me.DG.TabIndex = 18659
        Me.DG.Visible = False
        '
        'L_Total_Qty
        '
        Me.L_Total_Qty.AutoSize = True
        Me.L_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Qty.Location = New System.Drawing.Point(1019, 463)
        Me.L_Total_Qty.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Qty.Name = "L_Total_Qty"
        Me.L_Total_Qty.Size = New System.Drawing.Size(47, 20)
        Me.L_Total_Qty.TabIndex = 18660
        Me.L_Total_Qty.Text = "QTY:"
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Text = "Select Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 66
        '
        'DG_Details
        '
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeight = 29
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Details.Location = New System.Drawing.Point(11, 562)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.ReadOnly = True
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 40
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1217, 315)
        Me.DG_Details.TabIndex = 1940
        '
        'P_Buttons
        '
        Me.P_Buttons.Controls.Add(Me.CB_Send_Whatsapp)
        Me.P_Buttons.Controls.Add(Me.CB_Print_Invoice_Receipt2)
        Me.P_Buttons.Controls.Add(Me.CB_Invoice_Template3)
        Me.P_Buttons.Controls.Add(Me.CB_Invoice_Template2)
        Me.P_Buttons.Controls.Add(Me.CB_Print_Invoice_Receipt)
        Me.P_Buttons.Controls.Add(Me.CB_Print_A4)
        Me.P_Buttons.Controls.Add(Me.CB_Send_SMS)
        Me.P_Buttons.Controls.Add(Me.B_Visa)
        Me.P_Buttons.Controls.Add(Me.B_Close)
        Me.P_Buttons.Controls.Add(Me.B_Cash)
        Me.P_Buttons.Controls.Add(Me.B_Credit_Order)
        Me.P_Buttons.Location = New System.Drawing.Point(1579, 513)
        Me.P_Buttons.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Buttons.Name = "P_Buttons"
        Me.P_Buttons.Size = New System.Drawing.Size(215, 389)
        Me.P_Buttons.TabIndex = 18662
        '
        'CB_Send_Whatsapp
        '
        Me.CB_Send_Whatsapp.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_Whatsapp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_Whatsapp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Send_Whatsapp.ForeColor = System.Drawing.Color.White
        Me.CB_Send_Whatsapp.Location = New System.Drawing.Point(5, 182)
        Me.CB_Send_Whatsapp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_Whatsapp.Name = "CB_Send_Whatsapp"
        Me.CB_Send_Whatsapp.Size = New System.Drawing.Size(203, 25)
        Me.CB_Send_Whatsapp.TabIndex = 18693
        Me.CB_Send_Whatsapp.Text = "Send Whatsapp"
        Me.CB_Send_Whatsapp.UseVisualStyleBackColor = False
        '
        'CB_Print_Invoice_Receipt2
        '
        Me.CB_Print_Invoice_Receipt2.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Print_Invoice_Receipt2.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt2.Location = New System.Drawing.Point(5, 37)
        Me.CB_Print_Invoice_Receipt2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Invoice_Receipt2.Name = "CB_Print_Invoice_Receipt2"
        Me.CB_Print_Invoice_Receipt2.Size = New System.Drawing.Size(203, 25)
        Me.CB_Print_Invoice_Receipt2.TabIndex = 18692
        Me.CB_Print_Invoice_Receipt2.Text = "PRINT INV RECEIPT 2"
        Me.CB_Print_Invoice_Receipt2.UseVisualStyleBackColor = False
        '
        'CB_Invoice_Template3
        '
        Me.CB_Invoice_Template3.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Template3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Invoice_Template3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Invoice_Template3.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Template3.Location = New System.Drawing.Point(4, 124)
        Me.CB_Invoice_Template3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Invoice_Template3.Name = "CB_Invoice_Template3"
        Me.CB_Invoice_Template3.Size = New System.Drawing.Size(203, 25)
        Me.CB_Invoice_Template3.TabIndex = 18691
        Me.CB_Invoice_Template3.Text = "INV Template3"
        Me.CB_Invoice_Template3.UseVisualStyleBackColor = False
        '
        'CB_Invoice_Template2
        '
        Me.CB_Invoice_Template2.BackColor = System.Drawing.Color.Gray
        Me.CB_Invoice_Template2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Invoice_Template2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Invoice_Template2.ForeColor = System.Drawing.Color.White
        Me.CB_Invoice_Template2.Location = New System.Drawing.Point(4, 95)
        Me.CB_Invoice_Template2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Invoice_Template2.Name = "CB_Invoice_Template2"
        Me.CB_Invoice_Template2.Size = New System.Drawing.Size(203, 25)
        Me.CB_Invoice_Template2.TabIndex = 18690
        Me.CB_Invoice_Template2.Text = "INV Template2"
        Me.CB_Invoice_Template2.UseVisualStyleBackColor = False
        '
        'CB_Print_Invoice_Receipt
        '
        Me.CB_Print_Invoice_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_Invoice_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_Invoice_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Print_Invoice_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_Print_Invoice_Receipt.Location = New System.Drawing.Point(4, 7)
        Me.CB_Print_Invoice_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_Invoice_Receipt.Name = "CB_Print_Invoice_Receipt"
        Me.CB_Print_Invoice_Receipt.Size = New System.Drawing.Size(203, 25)
        Me.CB_Print_Invoice_Receipt.TabIndex = 18661
        Me.CB_Print_Invoice_Receipt.Text = "PRINT INV RECEIPT"
        Me.CB_Print_Invoice_Receipt.UseVisualStyleBackColor = False
        '
        'CB_Print_A4
        '
        Me.CB_Print_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_Print_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Print_A4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Print_A4.ForeColor = System.Drawing.Color.White
        Me.CB_Print_A4.Location = New System.Drawing.Point(4, 66)
        Me.CB_Print_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Print_A4.Name = "CB_Print_A4"
        Me.CB_Print_A4.Size = New System.Drawing.Size(203, 25)
        Me.CB_Print_A4.TabIndex = 18649
        Me.CB_Print_A4.Text = "PRINT INV A4  "
        Me.CB_Print_A4.UseVisualStyleBackColor = False
        '
        'CB_Send_SMS
        '
        Me.CB_Send_SMS.BackColor = System.Drawing.Color.Gray
        Me.CB_Send_SMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.White
        Me.CB_Send_SMS.Location = New System.Drawing.Point(4, 153)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(203, 25)
        Me.CB_Send_SMS.TabIndex = 18650
        Me.CB_Send_SMS.Text = "SEND SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = False
        '
        'B_Visa
        '
        Me.B_Visa.BackColor = System.Drawing.Color.Gray
        Me.B_Visa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Visa.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Visa.FlatAppearance.BorderSize = 0
        Me.B_Visa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Visa.ForeColor = System.Drawing.Color.White
        Me.B_Visa.Location = New System.Drawing.Point(113, 210)
        Me.B_Visa.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Visa.Name = "B_Visa"
        Me.B_Visa.Size = New System.Drawing.Size(96, 53)
        Me.B_Visa.TabIndex = 18658
        Me.B_Visa.Text = "CARD"
        Me.B_Visa.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.BackColor = System.Drawing.Color.Gray
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(5, 331)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(205, 53)
        Me.B_Close.TabIndex = 18655
        Me.B_Close.Text = "CLOSE"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'B_Cash
        '
        Me.B_Cash.BackColor = System.Drawing.Color.Gray
        Me.B_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cash.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cash.FlatAppearance.BorderSize = 0
        Me.B_Cash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cash.ForeColor = System.Drawing.Color.White
        Me.B_Cash.Location = New System.Drawing.Point(5, 210)
        Me.B_Cash.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Cash.Name = "B_Cash"
        Me.B_Cash.Size = New System.Drawing.Size(96, 53)
        Me.B_Cash.TabIndex = 18657
        Me.B_Cash.Text = "CASH"
        Me.B_Cash.UseVisualStyleBackColor = True
        '
        'B_Credit_Order
        '
        Me.B_Credit_Order.BackColor = System.Drawing.Color.Gray
        Me.B_Credit_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Credit_Order.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Credit_Order.FlatAppearance.BorderSize = 0
        Me.B_Credit_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Credit_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Credit_Order.ForeColor = System.Drawing.Color.White
        Me.B_Credit_Order.Location = New System.Drawing.Point(5, 270)
        Me.B_Credit_Order.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Credit_Order.Name = "B_Credit_Order"
        Me.B_Credit_Order.Size = New System.Drawing.Size(205, 53)
        Me.B_Credit_Order.TabIndex = 18656
        Me.B_Credit_Order.Text = "ON ACCOUNT"
        Me.B_Credit_Order.UseVisualStyleBackColor = True
        '
        'CB_Gold_Purchase
        '
        Me.CB_Gold_Purchase.BackColor = System.Drawing.Color.Gray
        Me.CB_Gold_Purchase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Gold_Purchase.ForeColor = System.Drawing.Color.White
        Me.CB_Gold_Purchase.Location = New System.Drawing.Point(5, 66)
        Me.CB_Gold_Purchase.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Gold_Purchase.Name = "CB_Gold_Purchase"
        Me.CB_Gold_Purchase.Size = New System.Drawing.Size(187, 25)
        Me.CB_Gold_Purchase.TabIndex = 18648
        Me.CB_Gold_Purchase.Text = "GOLD PURCHASE"
        Me.CB_Gold_Purchase.UseVisualStyleBackColor = False
        '
        'P_Payment_Reminder
        '
        Me.P_Payment_Reminder.Controls.Add(Me.Label7)
        Me.P_Payment_Reminder.Controls.Add(Me.Label3)
        Me.P_Payment_Reminder.Controls.Add(Me.CB_Payment_Reminders)
        Me.P_Payment_Reminder.Location = New System.Drawing.Point(1821, 290)
        Me.P_Payment_Reminder.Margin = New System.Windows.Forms.Padding(5, 2, 5, 2)
        Me.P_Payment_Reminder.Name = "P_Payment_Reminder"
        Me.P_Payment_Reminder.Size = New System.Drawing.Size(229, 62)
        Me.P_Payment_Reminder.TabIndex = 18703
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(11, 32)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 20)
        Me.Label7.TabIndex = 18690
        Me.Label7.Text = "#MONTHS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 7)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 20)
        Me.Label3.TabIndex = 18688
        Me.Label3.Text = "PMT REMINDERS"
        '
        'CB_Payment_Reminders
        '
        Me.CB_Payment_Reminders.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Payment_Reminders.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Payment_Reminders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Payment_Reminders.ForeColor = System.Drawing.Color.Black
        Me.CB_Payment_Reminders.FormattingEnabled = True
        Me.CB_Payment_Reminders.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.CB_Payment_Reminders.Location = New System.Drawing.Point(129, 30)
        Me.CB_Payment_Reminders.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Payment_Reminders.Name = "CB_Payment_Reminders"
        Me.CB_Payment_Reminders.Size = New System.Drawing.Size(84, 28)
        Me.CB_Payment_Reminders.TabIndex = 18689
        '
        'T_Total_VAT
        '
        Me.T_Total_VAT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_VAT.ForeColor = System.Drawing.Color.Black
        Me.T_Total_VAT.Location = New System.Drawing.Point(1395, 491)
        Me.T_Total_VAT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_VAT.Name = "T_Total_VAT"
        Me.T_Total_VAT.Size = New System.Drawing.Size(145, 23)
        Me.T_Total_VAT.TabIndex = 77829
        Me.T_Total_VAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_VAT
        '
        Me.L_VAT.AutoSize = True
        Me.L_VAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_VAT.ForeColor = System.Drawing.Color.Black
        Me.L_VAT.Location = New System.Drawing.Point(1261, 494)
        Me.L_VAT.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_VAT.Name = "L_VAT"
        Me.L_VAT.Size = New System.Drawing.Size(41, 20)
        Me.L_VAT.TabIndex = 77830
        Me.L_VAT.Text = "VAT"
        '
        'T_Total_TTC
        '
        Me.T_Total_TTC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.T_Total_TTC.Location = New System.Drawing.Point(1397, 519)
        Me.T_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_TTC.Name = "T_Total_TTC"
        Me.T_Total_TTC.Size = New System.Drawing.Size(145, 23)
        Me.T_Total_TTC.TabIndex = 77831
        Me.T_Total_TTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_TTC
        '
        Me.L_Total_TTC.AutoSize = True
        Me.L_Total_TTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_TTC.ForeColor = System.Drawing.Color.Black
        Me.L_Total_TTC.Location = New System.Drawing.Point(1261, 519)
        Me.L_Total_TTC.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_TTC.Name = "L_Total_TTC"
        Me.L_Total_TTC.Size = New System.Drawing.Size(100, 20)
        Me.L_Total_TTC.TabIndex = 77832
        Me.L_Total_TTC.Text = "TOTAL TTC"
        '
        'DG_Menu
        '
        Me.DG_Menu.AllowUserToAddRows = False
        Me.DG_Menu.BackgroundColor = System.Drawing.Color.White
        Me.DG_Menu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Menu.ColumnHeadersHeight = 29
        Me.DG_Menu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG_Menu.ColumnHeadersVisible = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Menu.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Menu.Location = New System.Drawing.Point(7, 135)
        Me.DG_Menu.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_Menu.Name = "DG_Menu"
        Me.DG_Menu.RowHeadersVisible = False
        Me.DG_Menu.RowHeadersWidth = 51
        Me.DG_Menu.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DG_Menu.RowTemplate.Height = 45
        Me.DG_Menu.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.DG_Menu.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_Menu.Size = New System.Drawing.Size(1603, 297)
        Me.DG_Menu.TabIndex = 77834
        '
        'DG_FAST_HEADER
        '
        Me.DG_FAST_HEADER.BackgroundColor = System.Drawing.Color.White
        Me.DG_FAST_HEADER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_FAST_HEADER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FAST_HEADER.ColumnHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_FAST_HEADER.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG_FAST_HEADER.Location = New System.Drawing.Point(500, 1)
        Me.DG_FAST_HEADER.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_FAST_HEADER.Name = "DG_FAST_HEADER"
        Me.DG_FAST_HEADER.RowHeadersVisible = False
        Me.DG_FAST_HEADER.RowHeadersWidth = 51
        Me.DG_FAST_HEADER.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DG_FAST_HEADER.RowTemplate.Height = 50
        Me.DG_FAST_HEADER.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG_FAST_HEADER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_FAST_HEADER.Size = New System.Drawing.Size(1253, 117)
        Me.DG_FAST_HEADER.TabIndex = 1879
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(8, 92)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 18691
        Me.Label11.Text = "SOURCE"
        '
        'CB_Source
        '
        Me.CB_Source.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Source.ForeColor = System.Drawing.Color.Black
        Me.CB_Source.FormattingEnabled = True
        Me.CB_Source.Location = New System.Drawing.Point(111, 87)
        Me.CB_Source.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Source.Name = "CB_Source"
        Me.CB_Source.Size = New System.Drawing.Size(231, 26)
        Me.CB_Source.TabIndex = 18690
        '
        'P_Split_Item_Discount
        '
        Me.P_Split_Item_Discount.Controls.Add(Me.T_New_Money_Price)
        Me.P_Split_Item_Discount.Controls.Add(Me.B_Delete_Item_Money)
        Me.P_Split_Item_Discount.Controls.Add(Me.Label9)
        Me.P_Split_Item_Discount.Controls.Add(Me.B_Set_Disount_Money)
        Me.P_Split_Item_Discount.Location = New System.Drawing.Point(1235, 559)
        Me.P_Split_Item_Discount.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Split_Item_Discount.Name = "P_Split_Item_Discount"
        Me.P_Split_Item_Discount.Size = New System.Drawing.Size(312, 174)
        Me.P_Split_Item_Discount.TabIndex = 18659
        Me.P_Split_Item_Discount.Visible = False
        '
        'T_New_Money_Price
        '
        Me.T_New_Money_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Money_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Money_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Money_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Money_Price.Location = New System.Drawing.Point(11, 42)
        Me.T_New_Money_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_New_Money_Price.Name = "T_New_Money_Price"
        Me.T_New_Money_Price.Size = New System.Drawing.Size(127, 26)
        Me.T_New_Money_Price.TabIndex = 18655
        Me.T_New_Money_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Delete_Item_Money
        '
        Me.B_Delete_Item_Money.BackColor = System.Drawing.Color.Gray
        Me.B_Delete_Item_Money.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item_Money.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Delete_Item_Money.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item_Money.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Delete_Item_Money.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item_Money.Location = New System.Drawing.Point(149, 66)
        Me.B_Delete_Item_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Delete_Item_Money.Name = "B_Delete_Item_Money"
        Me.B_Delete_Item_Money.Size = New System.Drawing.Size(109, 54)
        Me.B_Delete_Item_Money.TabIndex = 18658
        Me.B_Delete_Item_Money.Text = "DELETE"
        Me.B_Delete_Item_Money.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 18)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 17)
        Me.Label9.TabIndex = 18656
        Me.Label9.Text = "MONEY PRICE"
        '
        'B_Set_Disount_Money
        '
        Me.B_Set_Disount_Money.BackColor = System.Drawing.Color.Gray
        Me.B_Set_Disount_Money.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Disount_Money.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Set_Disount_Money.FlatAppearance.BorderSize = 0
        Me.B_Set_Disount_Money.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Disount_Money.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_Set_Disount_Money.ForeColor = System.Drawing.Color.White
        Me.B_Set_Disount_Money.Location = New System.Drawing.Point(149, 4)
        Me.B_Set_Disount_Money.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Set_Disount_Money.Name = "B_Set_Disount_Money"
        Me.B_Set_Disount_Money.Size = New System.Drawing.Size(109, 54)
        Me.B_Set_Disount_Money.TabIndex = 18657
        Me.B_Set_Disount_Money.Text = "SET DISCOUNT"
        Me.B_Set_Disount_Money.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(607, 889)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 17)
        Me.Label12.TabIndex = 18661
        Me.Label12.Text = "INVOICE REMARKS"
        '
        'T_INVOICE_REMARKS
        '
        Me.T_INVOICE_REMARKS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_INVOICE_REMARKS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_INVOICE_REMARKS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_INVOICE_REMARKS.ForeColor = System.Drawing.Color.Black
        Me.T_INVOICE_REMARKS.Location = New System.Drawing.Point(777, 885)
        Me.T_INVOICE_REMARKS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_INVOICE_REMARKS.Multiline = True
        Me.T_INVOICE_REMARKS.Name = "T_INVOICE_REMARKS"
        Me.T_INVOICE_REMARKS.Size = New System.Drawing.Size(451, 41)
        Me.T_INVOICE_REMARKS.TabIndex = 18660
        '
        'P_Receipt_Voucher
        '
        Me.P_Receipt_Voucher.Controls.Add(Me.CB_RV_RECEIPT_A4)
        Me.P_Receipt_Voucher.Controls.Add(Me.Label13)
        Me.P_Receipt_Voucher.Controls.Add(Me.CB_RV_Receipt)
        Me.P_Receipt_Voucher.Location = New System.Drawing.Point(1821, 394)
        Me.P_Receipt_Voucher.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Receipt_Voucher.Name = "P_Receipt_Voucher"
        Me.P_Receipt_Voucher.Size = New System.Drawing.Size(205, 92)
        Me.P_Receipt_Voucher.TabIndex = 77837
        '
        'CB_RV_RECEIPT_A4
        '
        Me.CB_RV_RECEIPT_A4.BackColor = System.Drawing.Color.Gray
        Me.CB_RV_RECEIPT_A4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_RV_RECEIPT_A4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_RV_RECEIPT_A4.ForeColor = System.Drawing.Color.White
        Me.CB_RV_RECEIPT_A4.Location = New System.Drawing.Point(5, 41)
        Me.CB_RV_RECEIPT_A4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_RV_RECEIPT_A4.Name = "CB_RV_RECEIPT_A4"
        Me.CB_RV_RECEIPT_A4.Size = New System.Drawing.Size(187, 25)
        Me.CB_RV_RECEIPT_A4.TabIndex = 18689
        Me.CB_RV_RECEIPT_A4.Text = "RV RECEIPT A4"
        Me.CB_RV_RECEIPT_A4.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(485, -52)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 29)
        Me.Label13.TabIndex = 345
        Me.Label13.Text = "Account"
        Me.Label13.Visible = False
        '
        'CB_RV_Receipt
        '
        Me.CB_RV_Receipt.BackColor = System.Drawing.Color.Gray
        Me.CB_RV_Receipt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_RV_Receipt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_RV_Receipt.ForeColor = System.Drawing.Color.White
        Me.CB_RV_Receipt.Location = New System.Drawing.Point(5, 10)
        Me.CB_RV_Receipt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_RV_Receipt.Name = "CB_RV_Receipt"
        Me.CB_RV_Receipt.Size = New System.Drawing.Size(187, 25)
        Me.CB_RV_Receipt.TabIndex = 18688
        Me.CB_RV_Receipt.Text = "RV RECEIPT"
        Me.CB_RV_Receipt.UseVisualStyleBackColor = False
        '
        'P_VISA
        '
        Me.P_VISA.Controls.Add(Me.DG_CARD)
        Me.P_VISA.Controls.Add(Me.Label15)
        Me.P_VISA.Location = New System.Drawing.Point(1804, 574)
        Me.P_VISA.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_VISA.Name = "P_VISA"
        Me.P_VISA.Size = New System.Drawing.Size(252, 377)
        Me.P_VISA.TabIndex = 77838
        '
        'DG_CARD
        '
        Me.DG_CARD.BackgroundColor = System.Drawing.Color.White
        Me.DG_CARD.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(1, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_CARD.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DG_CARD.ColumnHeadersHeight = 29
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_CARD.DefaultCellStyle = DataGridViewCellStyle7
        Me.DG_CARD.Location = New System.Drawing.Point(5, 9)
        Me.DG_CARD.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.DG_CARD.Name = "DG_CARD"
        Me.DG_CARD.ReadOnly = True
        Me.DG_CARD.RowHeadersVisible = False
        Me.DG_CARD.RowHeadersWidth = 51
        Me.DG_CARD.RowTemplate.Height = 40
        Me.DG_CARD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_CARD.Size = New System.Drawing.Size(243, 352)
        Me.DG_CARD.TabIndex = 1941
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(485, -52)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 29)
        Me.Label15.TabIndex = 345
        Me.Label15.Text = "Account"
        Me.Label15.Visible = False
        '
        'T_Total_Gold_995
        '
        Me.T_Total_Gold_995.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold_995.Location = New System.Drawing.Point(1121, 519)
        Me.T_Total_Gold_995.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Total_Gold_995.Name = "T_Total_Gold_995"
        Me.T_Total_Gold_995.Size = New System.Drawing.Size(121, 23)
        Me.T_Total_Gold_995.TabIndex = 77839
        Me.T_Total_Gold_995.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Total_Gold_995
        '
        Me.L_Total_Gold_995.AutoSize = True
        Me.L_Total_Gold_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Total_Gold_995.ForeColor = System.Drawing.Color.Black
        Me.L_Total_Gold_995.Location = New System.Drawing.Point(1019, 519)
        Me.L_Total_Gold_995.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Total_Gold_995.Name = "L_Total_Gold_995"
        Me.L_Total_Gold_995.Size = New System.Drawing.Size(58, 20)
        Me.L_Total_Gold_995.TabIndex = 77840
        Me.L_Total_Gold_995.Text = "GOLD"
        '
        'P_Extra_Invoice_Layout
        '
        Me.P_Extra_Invoice_Layout.Controls.Add(Me.CB_No_Specs)
        Me.P_Extra_Invoice_Layout.Controls.Add(Me.CB_Gold_Purchase)
        Me.P_Extra_Invoice_Layout.Controls.Add(Me.Label17)
        Me.P_Extra_Invoice_Layout.Controls.Add(Me.CB_I_No_Price)
        Me.P_Extra_Invoice_Layout.Location = New System.Drawing.Point(1821, 466)
        Me.P_Extra_Invoice_Layout.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Extra_Invoice_Layout.Name = "P_Extra_Invoice_Layout"
        Me.P_Extra_Invoice_Layout.Size = New System.Drawing.Size(205, 100)
        Me.P_Extra_Invoice_Layout.TabIndex = 77838
        '
        'CB_No_Specs
        '
        Me.CB_No_Specs.BackColor = System.Drawing.Color.Gray
        Me.CB_No_Specs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_No_Specs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_No_Specs.ForeColor = System.Drawing.Color.White
        Me.CB_No_Specs.Location = New System.Drawing.Point(5, 36)
        Me.CB_No_Specs.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_No_Specs.Name = "CB_No_Specs"
        Me.CB_No_Specs.Size = New System.Drawing.Size(187, 25)
        Me.CB_No_Specs.TabIndex = 18689
        Me.CB_No_Specs.Text = "INV No Specs"
        Me.CB_No_Specs.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(485, -52)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 29)
        Me.Label17.TabIndex = 345
        Me.Label17.Text = "Account"
        Me.Label17.Visible = False
        '
        'CB_I_No_Price
        '
        Me.CB_I_No_Price.BackColor = System.Drawing.Color.Gray
        Me.CB_I_No_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_I_No_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_I_No_Price.ForeColor = System.Drawing.Color.White
        Me.CB_I_No_Price.Location = New System.Drawing.Point(5, 4)
        Me.CB_I_No_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_I_No_Price.Name = "CB_I_No_Price"
        Me.CB_I_No_Price.Size = New System.Drawing.Size(187, 25)
        Me.CB_I_No_Price.TabIndex = 18688
        Me.CB_I_No_Price.Text = "INV No Price"
        Me.CB_I_No_Price.UseVisualStyleBackColor = False
        '
        'T_Gold_Price_Per_Gram
        '
        Me.T_Gold_Price_Per_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Price_Per_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Price_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold)
        Me.T_Gold_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Price_Per_Gram.Location = New System.Drawing.Point(1827, 54)
        Me.T_Gold_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Gold_Price_Per_Gram.Name = "T_Gold_Price_Per_Gram"
        Me.T_Gold_Price_Per_Gram.Size = New System.Drawing.Size(137, 27)
        Me.T_Gold_Price_Per_Gram.TabIndex = 1943
        '
        'L_Gold_Price_Per_Gram
        '
        Me.L_Gold_Price_Per_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Price_Per_Gram.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Price_Per_Gram.Location = New System.Drawing.Point(1822, 30)
        Me.L_Gold_Price_Per_Gram.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Gold_Price_Per_Gram.Name = "L_Gold_Price_Per_Gram"
        Me.L_Gold_Price_Per_Gram.Size = New System.Drawing.Size(185, 26)
        Me.L_Gold_Price_Per_Gram.TabIndex = 1944
        Me.L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram"
        '
        'B_ADMIN_ACCESS
        '
        Me.B_ADMIN_ACCESS.BackColor = System.Drawing.Color.Gray
        Me.B_ADMIN_ACCESS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_ADMIN_ACCESS.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_ADMIN_ACCESS.FlatAppearance.BorderSize = 0
        Me.B_ADMIN_ACCESS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_ADMIN_ACCESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_ADMIN_ACCESS.ForeColor = System.Drawing.Color.White
        Me.B_ADMIN_ACCESS.Location = New System.Drawing.Point(1584, 907)
        Me.B_ADMIN_ACCESS.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_ADMIN_ACCESS.Name = "B_ADMIN_ACCESS"
        Me.B_ADMIN_ACCESS.Size = New System.Drawing.Size(211, 39)
        Me.B_ADMIN_ACCESS.TabIndex = 77841
        Me.B_ADMIN_ACCESS.Text = "ADMIN ACCESS"
        Me.B_ADMIN_ACCESS.UseVisualStyleBackColor = True
        '
        'B_BILL_ITEM
        '
        Me.B_BILL_ITEM.BackColor = System.Drawing.Color.Gray
        Me.B_BILL_ITEM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_BILL_ITEM.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_BILL_ITEM.FlatAppearance.BorderSize = 0
        Me.B_BILL_ITEM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_BILL_ITEM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_BILL_ITEM.ForeColor = System.Drawing.Color.White
        Me.B_BILL_ITEM.Location = New System.Drawing.Point(1253, 919)
        Me.B_BILL_ITEM.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_BILL_ITEM.Name = "B_BILL_ITEM"
        Me.B_BILL_ITEM.Size = New System.Drawing.Size(284, 39)
        Me.B_BILL_ITEM.TabIndex = 77830
        Me.B_BILL_ITEM.Text = "BILL ITEM"
        Me.B_BILL_ITEM.UseVisualStyleBackColor = True
        Me.B_BILL_ITEM.Visible = False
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
        Me.BP_Scroll_Down.Location = New System.Drawing.Point(1709, 297)
        Me.BP_Scroll_Down.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Down.Name = "BP_Scroll_Down"
        Me.BP_Scroll_Down.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Down.TabIndex = 77836
        Me.BP_Scroll_Down.UseVisualStyleBackColor = False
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
        Me.BP_Scroll_Up.Location = New System.Drawing.Point(1709, 199)
        Me.BP_Scroll_Up.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Scroll_Up.Name = "BP_Scroll_Up"
        Me.BP_Scroll_Up.Size = New System.Drawing.Size(80, 71)
        Me.BP_Scroll_Up.TabIndex = 77835
        Me.BP_Scroll_Up.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1707, 318)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(101, 50)
        Me.PictureBox1.TabIndex = 77833
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'CB_Split_Charges
        '
        Me.CB_Split_Charges.BackColor = System.Drawing.Color.Gray
        Me.CB_Split_Charges.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Split_Charges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Split_Charges.ForeColor = System.Drawing.Color.White
        Me.CB_Split_Charges.Location = New System.Drawing.Point(1584, 954)
        Me.CB_Split_Charges.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Split_Charges.Name = "CB_Split_Charges"
        Me.CB_Split_Charges.Size = New System.Drawing.Size(211, 54)
        Me.CB_Split_Charges.TabIndex = 77827
        Me.CB_Split_Charges.Text = "SPLIT CHARGES MONEY && GOLD"
        Me.CB_Split_Charges.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Split_Charges.UseVisualStyleBackColor = False
        Me.CB_Split_Charges.Visible = False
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
        Me.BP_Load_Client.Location = New System.Drawing.Point(323, 1)
        Me.BP_Load_Client.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.BP_Load_Client.Name = "BP_Load_Client"
        Me.BP_Load_Client.Size = New System.Drawing.Size(35, 37)
        Me.BP_Load_Client.TabIndex = 18630
        Me.BP_Load_Client.UseVisualStyleBackColor = False
        '
        'CB_Stop_Sales_TAX
        '
        Me.CB_Stop_Sales_TAX.BackColor = System.Drawing.Color.Gray
        Me.CB_Stop_Sales_TAX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Stop_Sales_TAX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.CB_Stop_Sales_TAX.ForeColor = System.Drawing.Color.White
        Me.CB_Stop_Sales_TAX.Location = New System.Drawing.Point(1709, 98)
        Me.CB_Stop_Sales_TAX.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CB_Stop_Sales_TAX.Name = "CB_Stop_Sales_TAX"
        Me.CB_Stop_Sales_TAX.Size = New System.Drawing.Size(165, 46)
        Me.CB_Stop_Sales_TAX.TabIndex = 18690
        Me.CB_Stop_Sales_TAX.Text = "STOP SALES TAX"
        Me.CB_Stop_Sales_TAX.UseVisualStyleBackColor = False
        Me.CB_Stop_Sales_TAX.Visible = False
        '
        'P_Dynamic_Pricing
        '
        Me.P_Dynamic_Pricing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Loss)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label31)
        Me.P_Dynamic_Pricing.Controls.Add(Me.CB_Purity)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label27)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Diamonds)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label22)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Gold)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label24)
        Me.P_Dynamic_Pricing.Controls.Add(Me.B_DP_CANCEL)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Selling_Price)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label20)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Cost_Price)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label19)
        Me.P_Dynamic_Pricing.Controls.Add(Me.T_DP_Description)
        Me.P_Dynamic_Pricing.Controls.Add(Me.B_DO_Proceed)
        Me.P_Dynamic_Pricing.Controls.Add(Me.Label2)
        Me.P_Dynamic_Pricing.Location = New System.Drawing.Point(7, 452)
        Me.P_Dynamic_Pricing.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.P_Dynamic_Pricing.Name = "P_Dynamic_Pricing"
        Me.P_Dynamic_Pricing.Size = New System.Drawing.Size(1221, 102)
        Me.P_Dynamic_Pricing.TabIndex = 18650
        Me.P_Dynamic_Pricing.Visible = False
        '
        'T_DP_Loss
        '
        Me.T_DP_Loss.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Loss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Loss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Loss.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Loss.Location = New System.Drawing.Point(516, 66)
        Me.T_DP_Loss.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Loss.Name = "T_DP_Loss"
        Me.T_DP_Loss.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Loss.TabIndex = 18661
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(463, 66)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 18)
        Me.Label31.TabIndex = 18662
        Me.Label31.Text = "Loss"
        '
        'CB_Purity
        '
        Me.CB_Purity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Purity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Purity.ForeColor = System.Drawing.Color.Black
        Me.CB_Purity.FormattingEnabled = True
        Me.CB_Purity.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Steel", "Titanium", "Leather", "Silicone", "Rubber", "Plastic", "Other"})
        Me.CB_Purity.Location = New System.Drawing.Point(83, 66)
        Me.CB_Purity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Purity.Name = "CB_Purity"
        Me.CB_Purity.Size = New System.Drawing.Size(117, 28)
        Me.CB_Purity.TabIndex = 18660
        Me.CB_Purity.Tag = ""
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(1, 66)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 18)
        Me.Label27.TabIndex = 18659
        Me.Label27.Text = "PURITY"
        '
        'T_DP_Diamonds
        '
        Me.T_DP_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Diamonds.Location = New System.Drawing.Point(516, 25)
        Me.T_DP_Diamonds.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Diamonds.Name = "T_DP_Diamonds"
        Me.T_DP_Diamonds.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Diamonds.TabIndex = 18657
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(512, 2)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(114, 18)
        Me.Label22.TabIndex = 18658
        Me.Label22.Text = "DIAMONDS (ct)"
        '
        'T_DP_Gold
        '
        Me.T_DP_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Gold.Location = New System.Drawing.Point(325, 66)
        Me.T_DP_Gold.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Gold.Name = "T_DP_Gold"
        Me.T_DP_Gold.Size = New System.Drawing.Size(121, 27)
        Me.T_DP_Gold.TabIndex = 18655
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(232, 66)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(73, 18)
        Me.Label24.TabIndex = 18656
        Me.Label24.Text = "GOLD (g)"
        '
        'B_DP_CANCEL
        '
        Me.B_DP_CANCEL.BackColor = System.Drawing.Color.Gray
        Me.B_DP_CANCEL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DP_CANCEL.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DP_CANCEL.FlatAppearance.BorderSize = 0
        Me.B_DP_CANCEL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DP_CANCEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DP_CANCEL.ForeColor = System.Drawing.Color.White
        Me.B_DP_CANCEL.Location = New System.Drawing.Point(1105, 7)
        Me.B_DP_CANCEL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DP_CANCEL.Name = "B_DP_CANCEL"
        Me.B_DP_CANCEL.Size = New System.Drawing.Size(109, 44)
        Me.B_DP_CANCEL.TabIndex = 18654
        Me.B_DP_CANCEL.Text = "CANCEL"
        Me.B_DP_CANCEL.UseVisualStyleBackColor = True
        '
        'T_DP_Selling_Price
        '
        Me.T_DP_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Selling_Price.Location = New System.Drawing.Point(820, 66)
        Me.T_DP_Selling_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Selling_Price.Name = "T_DP_Selling_Price"
        Me.T_DP_Selling_Price.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Selling_Price.TabIndex = 18652
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(683, 66)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 18)
        Me.Label20.TabIndex = 18653
        Me.Label20.Text = "SELLING PRICE"
        '
        'T_DP_Cost_Price
        '
        Me.T_DP_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Cost_Price.Location = New System.Drawing.Point(820, 25)
        Me.T_DP_Cost_Price.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Cost_Price.Name = "T_DP_Cost_Price"
        Me.T_DP_Cost_Price.Size = New System.Drawing.Size(157, 27)
        Me.T_DP_Cost_Price.TabIndex = 18650
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(707, 30)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(99, 18)
        Me.Label19.TabIndex = 18651
        Me.Label19.Text = "COST PRICE"
        '
        'T_DP_Description
        '
        Me.T_DP_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_DP_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_DP_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_DP_Description.ForeColor = System.Drawing.Color.Black
        Me.T_DP_Description.Location = New System.Drawing.Point(3, 25)
        Me.T_DP_Description.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_DP_Description.Name = "T_DP_Description"
        Me.T_DP_Description.Size = New System.Drawing.Size(443, 27)
        Me.T_DP_Description.TabIndex = 2
        '
        'B_DO_Proceed
        '
        Me.B_DO_Proceed.BackColor = System.Drawing.Color.Gray
        Me.B_DO_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_DO_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_DO_Proceed.FlatAppearance.BorderSize = 0
        Me.B_DO_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_DO_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_DO_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_DO_Proceed.Location = New System.Drawing.Point(988, 7)
        Me.B_DO_Proceed.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_DO_Proceed.Name = "B_DO_Proceed"
        Me.B_DO_Proceed.Size = New System.Drawing.Size(109, 44)
        Me.B_DO_Proceed.TabIndex = 18649
        Me.B_DO_Proceed.Text = "PROCEED"
        Me.B_DO_Proceed.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 1)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 18)
        Me.Label2.TabIndex = 1934
        Me.Label2.Text = "DESCRIPTION"
        '
        'T_Remaining
        '
        Me.T_Remaining.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Remaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remaining.ForeColor = System.Drawing.Color.Black
        Me.T_Remaining.Location = New System.Drawing.Point(1632, 482)
        Me.T_Remaining.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Remaining.Name = "T_Remaining"
        Me.T_Remaining.Size = New System.Drawing.Size(123, 23)
        Me.T_Remaining.TabIndex = 77842
        Me.T_Remaining.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_REMAINING
        '
        Me.L_REMAINING.AutoSize = True
        Me.L_REMAINING.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_REMAINING.ForeColor = System.Drawing.Color.Black
        Me.L_REMAINING.Location = New System.Drawing.Point(1621, 458)
        Me.L_REMAINING.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_REMAINING.Name = "L_REMAINING"
        Me.L_REMAINING.Size = New System.Drawing.Size(102, 20)
        Me.L_REMAINING.TabIndex = 77843
        Me.L_REMAINING.Text = "REMAINING"
        '
        'P_Discount_On_Total
        '
        Me.P_Discount_On_Total.Controls.Add(Me.T_NEW_TOTAL)
        Me.P_Discount_On_Total.Controls.Add(Me.Label25)
        Me.P_Discount_On_Total.Controls.Add(Me.B_APPLY_NEW_DISCOUNT)
        Me.P_Discount_On_Total.Location = New System.Drawing.Point(1821, 153)
        Me.P_Discount_On_Total.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.P_Discount_On_Total.Name = "P_Discount_On_Total"
        Me.P_Discount_On_Total.Size = New System.Drawing.Size(143, 133)
        Me.P_Discount_On_Total.TabIndex = 18660
        Me.P_Discount_On_Total.Visible = False
        '
        'T_NEW_TOTAL
        '
        Me.T_NEW_TOTAL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_NEW_TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NEW_TOTAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NEW_TOTAL.ForeColor = System.Drawing.Color.Black
        Me.T_NEW_TOTAL.Location = New System.Drawing.Point(11, 42)
        Me.T_NEW_TOTAL.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_NEW_TOTAL.Name = "T_NEW_TOTAL"
        Me.T_NEW_TOTAL.Size = New System.Drawing.Size(127, 26)
        Me.T_NEW_TOTAL.TabIndex = 18655
        Me.T_NEW_TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(11, 18)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 17)
        Me.Label25.TabIndex = 18656
        Me.Label25.Text = "NEW TOTAL"
        '
        'B_APPLY_NEW_DISCOUNT
        '
        Me.B_APPLY_NEW_DISCOUNT.BackColor = System.Drawing.Color.Gray
        Me.B_APPLY_NEW_DISCOUNT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_APPLY_NEW_DISCOUNT.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_APPLY_NEW_DISCOUNT.FlatAppearance.BorderSize = 0
        Me.B_APPLY_NEW_DISCOUNT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_APPLY_NEW_DISCOUNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.2!)
        Me.B_APPLY_NEW_DISCOUNT.ForeColor = System.Drawing.Color.White
        Me.B_APPLY_NEW_DISCOUNT.Location = New System.Drawing.Point(11, 75)
        Me.B_APPLY_NEW_DISCOUNT.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_APPLY_NEW_DISCOUNT.Name = "B_APPLY_NEW_DISCOUNT"
        Me.B_APPLY_NEW_DISCOUNT.Size = New System.Drawing.Size(127, 54)
        Me.B_APPLY_NEW_DISCOUNT.TabIndex = 18657
        Me.B_APPLY_NEW_DISCOUNT.Text = "APPLY DISCOUNT"
        Me.B_APPLY_NEW_DISCOUNT.UseVisualStyleBackColor = True
        '
        'rfidReaderBackgroundWorker
        '
        Me.rfidReaderBackgroundWorker.WorkerReportsProgress = True
        Me.rfidReaderBackgroundWorker.WorkerSupportsCancellation = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(2078, 93)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 20)
        Me.Label32.TabIndex = 77895
        Me.Label32.Text = "Suffix"
        Me.Label32.Visible = False
        '
        'T_Suffix
        '
        Me.T_Suffix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Suffix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Suffix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Suffix.ForeColor = System.Drawing.Color.Black
        Me.T_Suffix.Location = New System.Drawing.Point(2080, 118)
        Me.T_Suffix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Suffix.Name = "T_Suffix"
        Me.T_Suffix.Size = New System.Drawing.Size(77, 26)
        Me.T_Suffix.TabIndex = 77894
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(1991, 93)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 20)
        Me.Label33.TabIndex = 77893
        Me.Label33.Text = "Prefix"
        Me.Label33.Visible = False
        '
        'T_Prefix
        '
        Me.T_Prefix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Prefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Prefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Prefix.ForeColor = System.Drawing.Color.Black
        Me.T_Prefix.Location = New System.Drawing.Point(1995, 117)
        Me.T_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Prefix.Name = "T_Prefix"
        Me.T_Prefix.Size = New System.Drawing.Size(77, 26)
        Me.T_Prefix.TabIndex = 77892
        '
        'T_Barcode_Encoded
        '
        Me.T_Barcode_Encoded.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Barcode_Encoded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Barcode_Encoded.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Barcode_Encoded.ForeColor = System.Drawing.Color.Black
        Me.T_Barcode_Encoded.Location = New System.Drawing.Point(1993, 58)
        Me.T_Barcode_Encoded.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.T_Barcode_Encoded.Name = "T_Barcode_Encoded"
        Me.T_Barcode_Encoded.Size = New System.Drawing.Size(164, 26)
        Me.T_Barcode_Encoded.TabIndex = 77896
        '
        'L_Encoded
        '
        Me.L_Encoded.AutoSize = True
        Me.L_Encoded.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Encoded.ForeColor = System.Drawing.Color.Black
        Me.L_Encoded.Location = New System.Drawing.Point(1989, 34)
        Me.L_Encoded.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.L_Encoded.Name = "L_Encoded"
        Me.L_Encoded.Size = New System.Drawing.Size(142, 20)
        Me.L_Encoded.TabIndex = 77897
        Me.L_Encoded.Text = "Encoded Barcode"
        '
        'L_Status
        '
        Me.L_Status.AutoSize = True
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.ForeColor = System.Drawing.Color.Black
        Me.L_Status.Location = New System.Drawing.Point(1644, 3)
        Me.L_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(57, 20)
        Me.L_Status.TabIndex = 77898
        Me.L_Status.Text = "Status"
        Me.L_Status.Visible = False
        '
        'Frm_Operations_Sales_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 750)
        Me.Controls.Add(Me.L_Status)
        Me.Controls.Add(Me.T_Barcode_Encoded)
        Me.Controls.Add(Me.L_Encoded)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.P_Discount_On_Total)
        Me.Controls.Add(Me.T_Suffix)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.T_Remaining)
        Me.Controls.Add(Me.T_Prefix)
        Me.Controls.Add(Me.L_REMAINING)
        Me.Controls.Add(Me.P_Dynamic_Pricing)
        Me.Controls.Add(Me.P_Split_Item_Discount)
        Me.Controls.Add(Me.P_Bulk)
        Me.Controls.Add(Me.CB_Stop_Sales_TAX)
        Me.Controls.Add(Me.T_Gold_Price_Per_Gram)
        Me.Controls.Add(Me.L_Gold_Price_Per_Gram)
        Me.Controls.Add(Me.P_Extra_Invoice_Layout)
        Me.Controls.Add(Me.L_Total_Gold_995)
        Me.Controls.Add(Me.T_Total_Gold_995)
        Me.Controls.Add(Me.B_BILL_ITEM)
        Me.Controls.Add(Me.P_VISA)
        Me.Controls.Add(Me.P_Receipt_Voucher)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_INVOICE_REMARKS)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.BP_Scroll_Down)
        Me.Controls.Add(Me.CB_Source)
        Me.Controls.Add(Me.BP_Scroll_Up)
        Me.Controls.Add(Me.DG_Menu)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.T_Total_TTC)
        Me.Controls.Add(Me.L_Total_TTC)
        Me.Controls.Add(Me.T_Total_VAT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.L_VAT)
        Me.Controls.Add(Me.T_Qty)
        Me.Controls.Add(Me.CB_Split_Charges)
        Me.Controls.Add(Me.P_Payment_Reminder)
        Me.Controls.Add(Me.P_Buttons)
        Me.Controls.Add(Me.L_Total_Qty)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_Balance)
        Me.Controls.Add(Me.P_Description)
        Me.Controls.Add(Me.BP_Load_Client)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.L_Order_Number)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.L_Total)
        Me.Controls.Add(Me.P_Discount)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.P_Stock_Filter)
        Me.Controls.Add(Me.DG_FAST_HEADER)
        Me.Controls.Add(Me.B_ADMIN_ACCESS)
        Me.Controls.Add(Me.P_Split_Charges)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "Frm_Operations_Sales_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Sales Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Stock_Filter.ResumeLayout(False)
        Me.P_Stock_Filter.PerformLayout()
        Me.P_Stone.ResumeLayout(False)
        Me.P_Stone.PerformLayout()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Discount.ResumeLayout(False)
        Me.P_Discount.PerformLayout()
        Me.P_Certificate.ResumeLayout(False)
        Me.P_Certificate.PerformLayout()
        Me.P_Split_Charges.ResumeLayout(False)
        Me.P_Split_Charges.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Bulk.ResumeLayout(False)
        Me.P_Bulk.PerformLayout()
        Me.P_Description.ResumeLayout(False)
        Me.P_Description.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Buttons.ResumeLayout(False)
        Me.P_Payment_Reminder.ResumeLayout(False)
        Me.P_Payment_Reminder.PerformLayout()
        CType(Me.DG_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Split_Item_Discount.ResumeLayout(False)
        Me.P_Split_Item_Discount.PerformLayout()
        Me.P_Receipt_Voucher.ResumeLayout(False)
        Me.P_Receipt_Voucher.PerformLayout()
        Me.P_VISA.ResumeLayout(False)
        Me.P_VISA.PerformLayout()
        CType(Me.DG_CARD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Extra_Invoice_Layout.ResumeLayout(False)
        Me.P_Extra_Invoice_Layout.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Dynamic_Pricing.ResumeLayout(False)
        Me.P_Dynamic_Pricing.PerformLayout()
        Me.P_Discount_On_Total.ResumeLayout(False)
        Me.P_Discount_On_Total.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
