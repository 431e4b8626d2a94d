Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label11.Location = New System.Drawing.Point(33, 421)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 24)
        Me.Label11.TabIndex = 18673
        Me.Label11.Text = "Base URL"
        '
        'T_Integration_URL
        '
        Me.T_Integration_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Integration_URL.Location = New System.Drawing.Point(36, 449)
        Me.T_Integration_URL.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Integration_URL.Name = "T_Integration_URL"
        Me.T_Integration_URL.Size = New System.Drawing.Size(375, 22)
        Me.T_Integration_URL.TabIndex = 18672
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label10.Location = New System.Drawing.Point(33, 301)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 24)
        Me.Label10.TabIndex = 18671
        Me.Label10.Text = "Secret"
        '
        'T_Integration_Secret
        '
        Me.T_Integration_Secret.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Integration_Secret.Location = New System.Drawing.Point(36, 329)
        Me.T_Integration_Secret.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Integration_Secret.Name = "T_Integration_Secret"
        Me.T_Integration_Secret.Size = New System.Drawing.Size(375, 22)
        Me.T_Integration_Secret.TabIndex = 18670
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label9.Location = New System.Drawing.Point(33, 207)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 24)
        Me.Label9.TabIndex = 18669
        Me.Label9.Text = "Key"
        '
        'CB_Integration_Type
        '
        Me.CB_Integration_Type.FormattingEnabled = True
        Me.CB_Integration_Type.Items.AddRange(New Object() {"Shopify", "WooCommerce"})
        Me.CB_Integration_Type.Location = New System.Drawing.Point(36, 152)
        Me.CB_Integration_Type.Name = "CB_Integration_Type"
        Me.CB_Integration_Type.Size = New System.Drawing.Size(375, 24)
        Me.CB_Integration_Type.TabIndex = 18668
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label8.Location = New System.Drawing.Point(33, 124)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 24)
        Me.Label8.TabIndex = 18667
        Me.Label8.Text = "Integration Type"
        '
        'T_Integration_Key
        '
        Me.T_Integration_Key.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Integration_Key.Location = New System.Drawing.Point(36, 235)
        Me.T_Integration_Key.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Integration_Key.Name = "T_Integration_Key"
        Me.T_Integration_Key.Size = New System.Drawing.Size(375, 22)
        Me.T_Integration_Key.TabIndex = 18666
        '
        'B_Website_Update
        '
        Me.B_Website_Update.BackColor = System.Drawing.Color.Gray
        Me.B_Website_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Website_Update.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Website_Update.FlatAppearance.BorderSize = 0
        Me.B_Website_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Website_Update.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Website_Update.ForeColor = System.Drawing.Color.White
        Me.B_Website_Update.Location = New System.Drawing.Point(36, 535)
        Me.B_Website_Update.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Website_Update.Name = "B_Website_Update"
        Me.B_Website_Update.Size = New System.Drawing.Size(236, 48)
        Me.B_Website_Update.TabIndex = 18665
        Me.B_Website_Update.Text = "Update"
        Me.B_Website_Update.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Website_Update.UseCompatibleTextRendering = True
        Me.B_Website_Update.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.B_Decrypt)
        Me.TabPage5.Controls.Add(Me.Label14)
        Me.TabPage5.Controls.Add(Me.T_Key2)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.T_Key1)
        Me.TabPage5.Controls.Add(Me.B_Encrypt)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(2642, 1030)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Laravel Password Encrypt Decrypt"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'B_Decrypt
        '
        Me.B_Decrypt.BackColor = System.Drawing.Color.Gray
        Me.B_Decrypt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Decrypt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Decrypt.FlatAppearance.BorderSize = 0
        Me.B_Decrypt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Decrypt.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Decrypt.ForeColor = System.Drawing.Color.White
        Me.B_Decrypt.Location = New System.Drawing.Point(756, 127)
        Me.B_Decrypt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Decrypt.Name = "B_Decrypt"
        Me.B_Decrypt.Size = New System.Drawing.Size(166, 48)
        Me.B_Decrypt.TabIndex = 18675
        Me.B_Decrypt.Text = "Decrypt"
        Me.B_Decrypt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Decrypt.UseCompatibleTextRendering = True
        Me.B_Decrypt.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label14.Location = New System.Drawing.Point(84, 162)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 24)
        Me.Label14.TabIndex = 18674
        Me.Label14.Text = "Key 2"
        '
        'T_Key2
        '
        Me.T_Key2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Key2.Location = New System.Drawing.Point(88, 190)
        Me.T_Key2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Key2.Name = "T_Key2"
        Me.T_Key2.Size = New System.Drawing.Size(375, 22)
        Me.T_Key2.TabIndex = 18673
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!)
        Me.Label13.Location = New System.Drawing.Point(84, 71)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 24)
        Me.Label13.TabIndex = 18672
        Me.Label13.Text = "Key 1"
        '
        'T_Key1
        '
        Me.T_Key1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Key1.Location = New System.Drawing.Point(88, 99)
        Me.T_Key1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Key1.Name = "T_Key1"
        Me.T_Key1.Size = New System.Drawing.Size(375, 22)
        Me.T_Key1.TabIndex = 18671
        '
        'B_Encrypt
        '
        Me.B_Encrypt.BackColor = System.Drawing.Color.Gray
        Me.B_Encrypt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Encrypt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Encrypt.FlatAppearance.BorderSize = 0
        Me.B_Encrypt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Encrypt.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Encrypt.ForeColor = System.Drawing.Color.White
        Me.B_Encrypt.Location = New System.Drawing.Point(525, 127)
        Me.B_Encrypt.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.B_Encrypt.Name = "B_Encrypt"
        Me.B_Encrypt.Size = New System.Drawing.Size(166, 48)
        Me.B_Encrypt.TabIndex = 18670
        Me.B_Encrypt.Text = "Encrypt"
        Me.B_Encrypt.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Encrypt.UseCompatibleTextRendering = True
        Me.B_Encrypt.UseVisualStyleBackColor = True
        '
        'VELTENIX_CONFIG
        '
        Me.VELTENIX_CONFIG.AutoScroll = True
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label208)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Prefix)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label207)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Double_Invoice)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Repair_Order_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Repair_Order_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label206)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Stock_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Stock_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label205)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Monture_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Monture_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label204)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Stones_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Stones_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label203)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_PO_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_PO_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label202)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Production_Order_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Production_Order_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label201)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label_Production)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label_Production)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label200)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label_Diamond2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label_Diamond2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label199)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label_Diamond)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label_Diamond)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label198)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label_Stone)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label_Stone)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label197)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label196)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_COM_Port)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_COM_Port)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label194)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_PC_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_PC_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label195)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label193)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Allow_Zero_Gold_Prduction)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label192)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Quote_Management)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label191)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Inventory_Warehouses)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label190)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Daily_Summary_Transactions)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label189)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Inventory_Validation)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label188)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_RV_PV_Approval)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label187)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Diamonds_Inventory_Filter_By_Ounce)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS_Body_Production_Order)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS_Body_Production_Order)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label186)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Google_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Google_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label185)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_MDF)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_MDF)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label184)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_LDF)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_LDF)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label183)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_USB_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_USB_Drive)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label176)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Source)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Source)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label175)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label182)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Sales_VAT_Calculations)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label181)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Load_Grid_After_Inventory_Maintenance)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label180)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Inv_Contain_Multiple_Wwarehouses)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label179)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Bill_Repairs)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Gold_Ounce_Buying_Downlift)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Gold_Ounce_Buying_Downlift)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label178)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Gold_Ounce_Selling_Uplift)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Gold_Ounce_Selling_Uplift)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label177)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label174)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_PO_Cost_To_Supplier)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label173)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Invoice_A4)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label172)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Invoice)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Ct_Tag_Prefix)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Ct_Tag_Prefix)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label171)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Stones_Tag_Prefix)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Stones_Tag_Prefix)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label170)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label168)
        Me.VELTENIX_CONFIG.Controls.Add(Me.tg_Diamond_PO_Gold_Tag_Prefix_Display)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label169)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Skip_Bill)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label167)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Stones)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label166)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Diamond_PO_Stones_Tag_Show_Specs)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Stones_Tag_Display)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Stones_Tag_Display)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label165)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Gold_Tag_Display)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Gold_Tag_Display)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label164)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Default_Client_Country)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Default_Client_Country)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label163)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Service_Management_Module_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Service_Management_Module_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label162)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Main_Image_Y_Axis)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Image_Y_Axis)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label161)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Main_Image_X_Axis)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Image_X_Axis)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label160)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Default_Sales_Source)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Default_Sales_Source)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label159)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Print_External_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Print_External_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label158)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label157)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_External)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Print_From)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Print_From)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label156)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Print_Mode)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Print_Mode)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label155)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Main_Gold_Fund_Type)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Gold_Fund_Type)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label154)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other7)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other7)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label153)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other6)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other6)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label152)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other5)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other5)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label151)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other4)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other4)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label150)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other3)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other3)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label149)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label148)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Diamond_PO_Other1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Diamond_PO_Other1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label147)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label146)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Inventory_PO_Secondary_Currency)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Barcode_Label_Repairs)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Barcode_Label_Repairs)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label145)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label144)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Repair_Print_Tag_Automatic)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Images_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Images_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label142)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label141)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Production_Multiple_Qty_Handling)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label140)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Repair_Auto_Supp_Gold_Calc)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label139)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Supplier_Default_Currency)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label138)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Single_Product)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_VAT_Type)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_VAT_Type)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label137)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label135)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Inventory_Add_Deduct_Maintenance)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label134)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Repair_SMS_Automatic)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Application_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Application_Location)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label133)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label132)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Split_Charges)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Currency_Control)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Currency_Control)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label131)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Main_Currency_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Currency_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label130)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Secondary_Currency_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Secondary_Currency_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label129)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label128)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Secondary_Currency_Feature)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Sales_Order_Inventory_Default)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Sales_Order_Inventory_Default)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label127)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label126)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Client_Voucher_Extra_Copy)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Supplier_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Supplier_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label125)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label124)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Certificate_No_Layout)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label123)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Override_Exchange_Rate)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Invoice_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Invoice_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label122)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Email_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Email_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label121)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Email_User)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Email_User)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label120)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMTP_Port)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMTP_Port)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label119)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMTP_Server)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMTP_Server)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label118)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button55)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TextBox2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label117)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label116)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Payroll_Module)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label115)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Sales_Client_Supplier)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label114)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Future_Payments_Reminder)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Rappaprt_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Rappaprt_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label113)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Rappaprt_User_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Rappaprt_User_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label112)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Gem_Shapes)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Gem_Shapes)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label111)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label104)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Retrieve_Rappaport_Price_Automatically)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Update_Migrated_Inventory_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Update_Migrated_Inventory_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Panel1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button59)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Inv_Report_Print_Template)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label110)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button58)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Default_Main_Screen)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label109)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Screen_Resolution)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Screen_Resolution)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label108)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label107)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label71)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Single_Tag)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Single_Tag)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label106)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Manufacturing_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Manufacturing_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label105)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Invoice_Layout)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Invoice_Layout)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label103)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label102)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Client_Report)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Client_Report)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label100)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label98)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Polish_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Polish_Label)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label97)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Repair_Receipt_Copies)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Repair_Receipt_Copies)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label96)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label95)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Other_Stock_Cost_Price)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Other_Stock_Cost_Price)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label94)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button57)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Client_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label93)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label92)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Exchange_Days)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Exchange_Days)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label91)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Stock_Type)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Default_Stock_Type_PO_Gold)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label90)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Cost_Stones)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Cost_Stones)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label89)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label88)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Settings_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Settings_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label86)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Sync_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Sync_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label85)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Target_DB)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Target_DB)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label84)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Source_DB)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Source_DB)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label83)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label82)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label81)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Default_Warehouse)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Default_Warehouse)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label80)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label79)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Instance)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Instance)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label78)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Server)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Server)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label77)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label76)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Tenant)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Tenant)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label75)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Settings_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Settings_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label74)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Polsih_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Polish_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label73)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Settings_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Settings_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label72)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS3)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS3)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label70)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS2)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label69)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label68)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS3_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS3_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label67)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS2_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS2_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label66)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS1_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS1_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label65)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label64)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Highlight)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Highlight)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label63)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label62)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Repair_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Repair_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label61)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Prod_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Prod_S_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label60)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Special_Order)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Special_Order_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label59)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_User_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_User_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label57)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label56)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label55)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label54)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label53)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label52)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Margin_Profit)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Margin_Profit)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_ExportCSV)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Export_CSV)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label51)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label50)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label47)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label45)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label46)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label43)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label42)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label41)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Add)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Add)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label39)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Mult)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Mult)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label40)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_SMS_Sales)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_SMS_Sales)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label37)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label36)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Prefix_Production)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Prefix_Production)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label35)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Prefix_Diamond)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Prefix_Diamond)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label34)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Prefix_Gold)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Prefix_Gold)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label33)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Polish_Image_Directory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Polish_Image)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label32)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Update_Return)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Return)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label31)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label30)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label29)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label28)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button51)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Crystal_Reports)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label27)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label26)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label25)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button54)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label21)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button53)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Image_Height)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label20)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Button52)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Image_Width)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label19)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Main_Image)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Main_Image)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label18)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Password)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label17)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_User_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_User_Name)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label16)
        Me.VELTENIX_CONFIG.Controls.Add(Me.B_Sender_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.T_Sender_ID)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Label22)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Simplify_Cash_RV_PV_Screens)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Sales_Order_Auto_Add)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_All_Data_In_The_Grid)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Order_Return_Lookup_Visible)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Discount_Sales_Enabled)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Client_PV)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Old_Tags)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Export_Stock)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Import_Stock)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Payment_Voucher)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Skip_Price_Calculation)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Auto_RV)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Labor_Null)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Attendance_Management)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Toggle9)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Repair_Serial_Mandatory)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Repair_Service_Enabled)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Receipt)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Export_CSV)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Fixed_Selling)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Fixed_Cost)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_End_Day_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Print_Certificate)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Exsting_Barcode)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Client995)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Exchange)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Email_Auto)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Auto_SMS)
        Me.VELTENIX_CONFIG.Controls.Add(Me.Toggle1)
        Me.VELTENIX_CONFIG.Controls.Add(Me.TG_Migrated)
        Me.VELTENIX_CONFIG.Location = New System.Drawing.Point(4, 25)
        Me.VELTENIX_CONFIG.Name = "VELTENIX_CONFIG"
        Me.VELTENIX_CONFIG.Padding = New System.Windows.Forms.Padding(3)
        Me.VELTENIX_CONFIG.Size = New System.Drawing.Size(2642, 1030)
        Me.VELTENIX_CONFIG.TabIndex = 5
        Me.VELTENIX_CONFIG.Text = "CONFIG FILE"
        Me.VELTENIX_CONFIG.UseVisualStyleBackColor = True
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(2717, 1792)
        Me.Label208.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(287, 23)
        Me.Label208.TabIndex = 19277
        Me.Label208.Text = "Diamond PO Stones Tag Show Prefix"
        '
        'TG_Diamond_PO_Stones_Tag_Show_Prefix
        '
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = False
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Location = New System.Drawing.Point(3037, 1790)
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Name = "TG_Diamond_PO_Stones_Tag_Show_Prefix"
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.Size = New System.Drawing.Size(56, 25)
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix.TabIndex = 19278
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.Location = New System.Drawing.Point(2187, 1679)
        Me.Label207.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(169, 23)
        Me.Label207.TabIndex = 19275
        Me.Label207.Text = "Print_Double_Invoice"
        '
        'TG_Print_Double_Invoice
        '
        Me.TG_Print_Double_Invoice.Checked = False
        Me.TG_Print_Double_Invoice.Location = New System.Drawing.Point(2508, 1677)
        Me.TG_Print_Double_Invoice.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Print_Double_Invoice.Name = "TG_Print_Double_Invoice"
        Me.TG_Print_Double_Invoice.Size = New System.Drawing.Size(56, 25)
        Me.TG_Print_Double_Invoice.TabIndex = 19276
        '
        'B_Repair_Order_Directory
        '
        Me.B_Repair_Order_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Repair_Order_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Repair_Order_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Repair_Order_Directory.FlatAppearance.BorderSize = 0
        Me.B_Repair_Order_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Repair_Order_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Repair_Order_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Repair_Order_Directory.Location = New System.Drawing.Point(3187, 1737)
        Me.B_Repair_Order_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Repair_Order_Directory.Name = "B_Repair_Order_Directory"
        Me.B_Repair_Order_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Repair_Order_Directory.TabIndex = 19274
        Me.B_Repair_Order_Directory.Text = "UPDATE"
        Me.B_Repair_Order_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Repair_Order_Directory.UseCompatibleTextRendering = True
        Me.B_Repair_Order_Directory.UseVisualStyleBackColor = True
        '
        'T_Repair_Order_Directory
        '
        Me.T_Repair_Order_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Repair_Order_Directory.Location = New System.Drawing.Point(2967, 1742)
        Me.T_Repair_Order_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Repair_Order_Directory.Name = "T_Repair_Order_Directory"
        Me.T_Repair_Order_Directory.Size = New System.Drawing.Size(203, 22)
        Me.T_Repair_Order_Directory.TabIndex = 19273
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(2713, 1745)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(185, 23)
        Me.Label206.TabIndex = 19272
        Me.Label206.Text = "Repair_Order_Directory"
        '
        'B_Stock_Directory
        '
        Me.B_Stock_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Stock_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Stock_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Stock_Directory.FlatAppearance.BorderSize = 0
        Me.B_Stock_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Stock_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Stock_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Stock_Directory.Location = New System.Drawing.Point(1370, 1772)
        Me.B_Stock_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Stock_Directory.Name = "B_Stock_Directory"
        Me.B_Stock_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Stock_Directory.TabIndex = 19271
        Me.B_Stock_Directory.Text = "UPDATE"
        Me.B_Stock_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Stock_Directory.UseCompatibleTextRendering = True
        Me.B_Stock_Directory.UseVisualStyleBackColor = True
        '
        'T_Stock_Directory
        '
        Me.T_Stock_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stock_Directory.Location = New System.Drawing.Point(1116, 1777)
        Me.T_Stock_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Stock_Directory.Name = "T_Stock_Directory"
        Me.T_Stock_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Stock_Directory.TabIndex = 19270
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(914, 1782)
        Me.Label205.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(126, 23)
        Me.Label205.TabIndex = 19269
        Me.Label205.Text = "Stock_Directory"
        '
        'B_Monture_Directory
        '
        Me.B_Monture_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Monture_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Monture_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Monture_Directory.FlatAppearance.BorderSize = 0
        Me.B_Monture_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Monture_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Monture_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Monture_Directory.Location = New System.Drawing.Point(1370, 1742)
        Me.B_Monture_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Monture_Directory.Name = "B_Monture_Directory"
        Me.B_Monture_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Monture_Directory.TabIndex = 19268
        Me.B_Monture_Directory.Text = "UPDATE"
        Me.B_Monture_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Monture_Directory.UseCompatibleTextRendering = True
        Me.B_Monture_Directory.UseVisualStyleBackColor = True
        '
        'T_Monture_Directory
        '
        Me.T_Monture_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Monture_Directory.Location = New System.Drawing.Point(1116, 1747)
        Me.T_Monture_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Monture_Directory.Name = "T_Monture_Directory"
        Me.T_Monture_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Monture_Directory.TabIndex = 19267
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.Location = New System.Drawing.Point(914, 1752)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(152, 23)
        Me.Label204.TabIndex = 19266
        Me.Label204.Text = "Monture_Directory"
        '
        'B_Stones_Directory
        '
        Me.B_Stones_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Stones_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Stones_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Stones_Directory.FlatAppearance.BorderSize = 0
        Me.B_Stones_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Stones_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Stones_Directory.ForeColor = System.Drawing.Color.White
        Me.B_Stones_Directory.Location = New System.Drawing.Point(1370, 1712)
        Me.B_Stones_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Stones_Directory.Name = "B_Stones_Directory"
        Me.B_Stones_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_Stones_Directory.TabIndex = 19265
        Me.B_Stones_Directory.Text = "UPDATE"
        Me.B_Stones_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Stones_Directory.UseCompatibleTextRendering = True
        Me.B_Stones_Directory.UseVisualStyleBackColor = True
        '
        'T_Stones_Directory
        '
        Me.T_Stones_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Stones_Directory.Location = New System.Drawing.Point(1116, 1717)
        Me.T_Stones_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Stones_Directory.Name = "T_Stones_Directory"
        Me.T_Stones_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_Stones_Directory.TabIndex = 19264
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(914, 1722)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(136, 23)
        Me.Label203.TabIndex = 19263
        Me.Label203.Text = "Stones_Directory"
        '
        'B_PO_Directory
        '
        Me.B_PO_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_PO_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_PO_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_PO_Directory.FlatAppearance.BorderSize = 0
        Me.B_PO_Directory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_PO_Directory.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_PO_Directory.ForeColor = System.Drawing.Color.White
        Me.B_PO_Directory.Location = New System.Drawing.Point(1370, 1668)
        Me.B_PO_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.B_PO_Directory.Name = "B_PO_Directory"
        Me.B_PO_Directory.Size = New System.Drawing.Size(90, 34)
        Me.B_PO_Directory.TabIndex = 19262
        Me.B_PO_Directory.Text = "UPDATE"
        Me.B_PO_Directory.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_PO_Directory.UseCompatibleTextRendering = True
        Me.B_PO_Directory.UseVisualStyleBackColor = True
        '
        'T_PO_Directory
        '
        Me.T_PO_Directory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_Directory.Location = New System.Drawing.Point(1116, 1673)
        Me.T_PO_Directory.Margin = New System.Windows.Forms.Padding(4)
        Me.T_PO_Directory.Name = "T_PO_Directory"
        Me.T_PO_Directory.Size = New System.Drawing.Size(236, 22)
        Me.T_PO_Directory.TabIndex = 19261
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(914, 1678)
        Me.Label202.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(109, 23)
        Me.Label202.TabIndex = 19260
        Me.Label202.Text = "PO_Directory"
        '
        'B_Production_Order_Directory
        '
        Me.B_Production_Order_Directory.BackColor = System.Drawing.Color.Gray
        Me.B_Production_Order_Directory.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Production_Order_Directory.FlatAppearance.BorderColor = System.Drawing.Color.White
    End Sub

End Class
