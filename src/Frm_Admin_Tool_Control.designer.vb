Partial Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Admin_Tool_Control))
        Me.B_View = New System.Windows.Forms.Button()
        Me.T_Search = New System.Windows.Forms.TextBox()
        Me.B_Download_Images = New System.Windows.Forms.Button()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.B_Schedule_Sales_Message_Days = New System.Windows.Forms.Button()
        Me.T_Schedule_Sales_Message_Days = New System.Windows.Forms.TextBox()
        Me.BP_SqlBrowser = New System.Windows.Forms.Button()
        Me.BP_Firewall = New System.Windows.Forms.Button()
        Me.BP_Antivirus = New System.Windows.Forms.Button()
        Me.BP_EveryonePermissions = New System.Windows.Forms.Button()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TG_Schedule_Sales_Message = New SyriLix.Toggle()
        Me.TG_Whatsapp_Invoice_Automatic = New SyriLix.Toggle()
        Me.TG_Whatsapp_Invoice = New SyriLix.Toggle()
        Me.TG_Invoice_Year_Prefix = New SyriLix.Toggle()
        Me.ITalk_GroupBox9 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_Repair_Order_SMS_Template = New System.Windows.Forms.TextBox()
        Me.B_Update_Repair_Order_SMS_Template = New System.Windows.Forms.Button()
        Me.ITalk_GroupBox8 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_Special_Order_SMS_Template = New System.Windows.Forms.TextBox()
        Me.B_Update_Special_Order_SMS_Template = New System.Windows.Forms.Button()
        Me.ITalk_GroupBox7 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_Gems_Inventory_B5 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.T_Gems_Inventory_B4 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.T_Gems_Inventory_B3 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.T_Gems_Inventory_B2 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.T_Gems_Inventory_B1 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.T_On_Account_Label = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.T_Invoice_Print_B3 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.T_Invoice_Print_B2 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.T_Invoice_Print_B1 = New System.Windows.Forms.TextBox()
        Me.B_Update_Botton_Names = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox6 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_Bday_SMS_Template = New System.Windows.Forms.TextBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.ITalk_GroupBox5 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TG_End_Day_Summary = New SyriLix.Toggle()
        Me.TG_End_Day_Dashboard = New SyriLix.Toggle()
        Me.TG_End_Day_Sales_Report = New SyriLix.Toggle()
        Me.TG_End_Day_Dates_References = New SyriLix.Toggle()
        Me.ITalk_GroupBox4 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase_Purity_22K = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase_Purity_24K = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase_Purity_21K = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase_Purity_14K = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase_Purity_18K = New System.Windows.Forms.TextBox()
        Me.ITalk_GroupBox3 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.B_RV_995_Purity_Downlift_Value = New System.Windows.Forms.Button()
        Me.T_Client_RV_995_Purity_Downlift_Value = New System.Windows.Forms.TextBox()
        Me.TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers = New SyriLix.Toggle()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TG_Production_IN_OUT_Auto_Print_Slip = New SyriLix.Toggle()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CB_DEFAULT_PRODUCTION_DESCRIPTION = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CB_SLA_TYPE = New System.Windows.Forms.ComboBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.T_SLA_Production = New System.Windows.Forms.TextBox()
        Me.B_REPAIRS_SLA = New System.Windows.Forms.Button()
        Me.T_SLA_Repairs = New System.Windows.Forms.TextBox()
        Me.B_SLA_TYPE = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ITalk_GroupBox2 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.T_Silver_Ounce = New System.Windows.Forms.TextBox()
        Me.B_Allign_Production_Costs_Sellings = New System.Windows.Forms.Button()
        Me.B_Allign_Production_Costs = New System.Windows.Forms.Button()
        Me.B_Align_Sellings = New System.Windows.Forms.Button()
        Me.CB_Include_Non_Fixed_Cost_Items = New System.Windows.Forms.CheckBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.CB_Ceil = New System.Windows.Forms.ComboBox()
        Me.B_Align_Costs = New System.Windows.Forms.Button()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.CB_Warehouse = New System.Windows.Forms.ComboBox()
        Me.CB_Apply_Margin_Profit = New System.Windows.Forms.CheckBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce = New System.Windows.Forms.TextBox()
        Me.B_Allign_Cost_Selling = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.CB_ALL_DATES = New System.Windows.Forms.CheckBox()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.T_Diamond_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Diamond_Cost_Price = New System.Windows.Forms.TextBox()
        Me.ITalk_GroupBox1 = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_SALES_SMS_TEMPLATE = New System.Windows.Forms.TextBox()
        Me.B_UPDATE_SALES_SMS_TEMPLATE = New System.Windows.Forms.Button()
        Me.G_Secondary_Currency = New SyriLix.iTalk.iTalk_GroupBox()
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold = New System.Windows.Forms.TextBox()
        Me.TG_Secondary_Currency_PO_Auto_Check = New SyriLix.Toggle()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.T_Secondary_Currency_PO_Labor_Increase = New System.Windows.Forms.TextBox()
        Me.G_General_Features = New SyriLix.iTalk.iTalk_GroupBox()
        Me.TG_Client_Anniversary_List = New SyriLix.Toggle()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TG_Client_Secondary_List = New SyriLix.Toggle()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TG_Color_Size_Quotation = New SyriLix.Toggle()
        Me.TG_Website_Sell_To_Source_Warehouse = New SyriLix.Toggle()
        Me.TG_Add_Warehouse_On_Common_Forms = New SyriLix.Toggle()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TG_Gems_Sales_Grid_View = New SyriLix.Toggle()
        Me.TG_Dashboard_Default_Warehouse_Auto = New SyriLix.Toggle()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.B_Gold_Ounce_Buying_Downlift = New System.Windows.Forms.Button()
        Me.TG_Print_RV_A4 = New SyriLix.Toggle()
        Me.T_Gold_Ounce_Buying_Downlift = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.B_Gold_Ounce_Selling_Uplift = New System.Windows.Forms.Button()
        Me.T_Gold_Ounce_Selling_Uplift = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.B_Gold_Ounce_Downlift = New System.Windows.Forms.Button()
        Me.T_Gold_Ounce_Downlift = New System.Windows.Forms.TextBox()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.B_Gold_Ounce_Uplift = New System.Windows.Forms.Button()
        Me.T_Gold_Ounce_Uplift = New System.Windows.Forms.TextBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TG_Inventory_Validation_Skip_Scanned_Item = New SyriLix.Toggle()
        Me.TG_Show_Warehouse_Accounts = New SyriLix.Toggle()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TG_Loyalty_Points = New SyriLix.Toggle()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TG_Item_Group_Mandatory = New SyriLix.Toggle()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TG_ProdMod2Convert995 = New SyriLix.Toggle()
        Me.TG_Show_Gold_Details_Data_Sheet = New SyriLix.Toggle()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TG_Unique_External = New SyriLix.Toggle()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TG_Sales_Popups = New SyriLix.Toggle()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TG_Inventory_Add_Keep_Stock_Type = New SyriLix.Toggle()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.TG_Gems_PO_Disable_Discount = New SyriLix.Toggle()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TG_Sales_Source_Mandatory = New SyriLix.Toggle()
        Me.B_Barcode_Print_Stone_Details_Order_By = New System.Windows.Forms.Button()
        Me.T_Barcode_Print_Stone_Details_Order_By = New System.Windows.Forms.TextBox()
        Me.TG_Barcode_Print_Cut_Prefix = New SyriLix.Toggle()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TG_Gems_Maintenance_Automatic_Rapnet = New SyriLix.Toggle()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TG_WholeSale_Rv = New SyriLix.Toggle()
        Me.TG_Link_Supplier_Client = New SyriLix.Toggle()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Margin_Profit_Default = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Margin_Profit_Default = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TG_Warehouse_Funds_View = New SyriLix.Toggle()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TG_LookUp_Suppliers_Show_Balances = New SyriLix.Toggle()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TG_Apply_Grouping_On_Apprisal = New SyriLix.Toggle()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TG_Diamond_PO_Stone_Details_Auto_Add = New SyriLix.Toggle()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TG_Skip_Sales_Margin_Profit_Money_Selling_Price = New SyriLix.Toggle()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TG_Push_Item_To_Website = New SyriLix.Toggle()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TG_Sales_Discount_On_Total = New SyriLix.Toggle()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TG_Cash_Payment_Non_Zero_Balance = New SyriLix.Toggle()
        Me.TG_LAYAWAY_MANAGEMENT = New SyriLix.Toggle()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TG_Weight_Before_Production_Loss_Control = New SyriLix.Toggle()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TG_Group_Stones_By_Name = New SyriLix.Toggle()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TG_Diamond_PO_Stone_Details_Cost_Control_Default = New SyriLix.Toggle()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TG_Diamond_PO_Stone_Details_Cost_Control = New SyriLix.Toggle()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TG_Sell_Certified_Stones_Rap_Net_Price = New SyriLix.Toggle()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TG_Sales_Gold_Set_Labor_Per_Gram_All = New SyriLix.Toggle()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TG_Group_Sales_By_Description = New SyriLix.Toggle()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TG_Sales_Gold_Set_Labor_Per_Gram = New SyriLix.Toggle()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TG_Transfer_Branch_Auto_Add = New SyriLix.Toggle()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TG_TAX_Control_At_Sales_Order = New SyriLix.Toggle()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TG_Group_Stones_Label_Certificate_By_Type_Only = New SyriLix.Toggle()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TG_Dynamic_Print_Layouts = New SyriLix.Toggle()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TG_Gems_Purchase_Price_Per_Carat_Only = New SyriLix.Toggle()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TG_Group_Stones_Label_Certificate_By_Type = New SyriLix.Toggle()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TG_Sales_Description_With_Color_Size = New SyriLix.Toggle()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TG_Show_Weight_Gold_Sales_Invoice = New SyriLix.Toggle()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.B_Sales_Price_Per_Gram_at_Sales_Purity = New System.Windows.Forms.Button()
        Me.T_Sales_Price_Gram_Purity = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TG_Override_Selling_Price_Per_Gram = New SyriLix.Toggle()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Virtual_Cost_Percentage = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Virtual_Cost_Percentage = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TG_Diamond_PO_Virtual_Cost = New SyriLix.Toggle()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TG_Gold_Weight_Validation = New SyriLix.Toggle()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TG_Invoice_Extra_Layout = New SyriLix.Toggle()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TG_Mobile_Mandatory = New SyriLix.Toggle()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TG_Compress_Images = New SyriLix.Toggle()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TG_Secondary_Currency_Warehouse_Funds = New SyriLix.Toggle()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TG_Sell_Stone_By_PC_Auto = New SyriLix.Toggle()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TG_Gold_Purchase_To_Stock = New SyriLix.Toggle()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TG_Sales_Report_With_Images_Checked = New SyriLix.Toggle()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TG_PO_Skip_Gold_Calculations = New SyriLix.Toggle()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TG_Gold_Purchase_Auto_Checked_Receipt = New SyriLix.Toggle()
        Me.TG_Main_Screen_Details_Search = New SyriLix.Toggle()
        Me.TG_Show_Diamond_PO_Weight_B = New SyriLix.Toggle()
        Me.TG_Customer_360 = New SyriLix.Toggle()
        Me.TG_Replace_Description_Category = New SyriLix.Toggle()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Align_Silver_Cost_Selling = New System.Windows.Forms.Button()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITalk_GroupBox9.SuspendLayout()
        Me.ITalk_GroupBox8.SuspendLayout()
        Me.ITalk_GroupBox7.SuspendLayout()
        Me.ITalk_GroupBox6.SuspendLayout()
        Me.ITalk_GroupBox5.SuspendLayout()
        Me.ITalk_GroupBox4.SuspendLayout()
        Me.ITalk_GroupBox3.SuspendLayout()
        Me.ITalk_GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ITalk_GroupBox1.SuspendLayout()
        Me.G_Secondary_Currency.SuspendLayout()
        Me.G_General_Features.SuspendLayout()
        Me.SuspendLayout()
        '
        'B_View
        '
        Me.B_View.BackColor = System.Drawing.Color.Gray
        Me.B_View.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_View.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_View.FlatAppearance.BorderSize = 0
        Me.B_View.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_View.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_View.ForeColor = System.Drawing.Color.White
        Me.B_View.Location = New System.Drawing.Point(1573, 908)
        Me.B_View.Margin = New System.Windows.Forms.Padding(4)
        Me.B_View.Name = "B_View"
        Me.B_View.Size = New System.Drawing.Size(187, 48)
        Me.B_View.TabIndex = 18688
        Me.B_View.Text = "REMOVE LAST HF"
        Me.B_View.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_View.UseCompatibleTextRendering = True
        Me.B_View.UseVisualStyleBackColor = True
        '
        'T_Search
        '
        Me.T_Search.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.T_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Search.Location = New System.Drawing.Point(1000, 126)
        Me.T_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Search.Name = "T_Search"
        Me.T_Search.Size = New System.Drawing.Size(262, 22)
        Me.T_Search.TabIndex = 19654
        '
        'B_Download_Images
        '
        Me.B_Download_Images.BackColor = System.Drawing.Color.Gray
        Me.B_Download_Images.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Download_Images.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Download_Images.FlatAppearance.BorderSize = 0
        Me.B_Download_Images.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Download_Images.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Download_Images.ForeColor = System.Drawing.Color.White
        Me.B_Download_Images.Location = New System.Drawing.Point(1573, 980)
        Me.B_Download_Images.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Download_Images.Name = "B_Download_Images"
        Me.B_Download_Images.Size = New System.Drawing.Size(187, 48)
        Me.B_Download_Images.TabIndex = 18790
        Me.B_Download_Images.Text = "DOWNLOAD ALL IMAGES"
        Me.B_Download_Images.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Download_Images.UseCompatibleTextRendering = True
        Me.B_Download_Images.UseVisualStyleBackColor = True
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox.Location = New System.Drawing.Point(1804, 892)
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(187, 145)
        Me.PictureBox.TabIndex = 18823
        Me.PictureBox.TabStop = False
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.Gray
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1288, 118)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(91, 34)
        Me.B_Search.TabIndex = 18843
        Me.B_Search.Text = "Search"
        Me.B_Search.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Search.UseCompatibleTextRendering = True
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(1571, 1047)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(187, 48)
        Me.Button10.TabIndex = 19655
        Me.Button10.Text = "DOWNLOAD 50 Images Batch"
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button10.UseCompatibleTextRendering = True
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(992, 1349)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(148, 23)
        Me.Label93.TabIndex = 19658
        Me.Label93.Text = "Invoice Year Prefix"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(992, 1387)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(146, 23)
        Me.Label94.TabIndex = 19659
        Me.Label94.Text = "Whatsapp Invoice"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(991, 1428)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(188, 23)
        Me.Label95.TabIndex = 19660
        Me.Label95.Text = "Whatsapp Invoice Auto"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(1261, 1353)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(203, 23)
        Me.Label96.TabIndex = 19663
        Me.Label96.Text = "Scheduled Sales Message"
        '
        'B_Schedule_Sales_Message_Days
        '
        Me.B_Schedule_Sales_Message_Days.BackColor = System.Drawing.Color.Gray
        Me.B_Schedule_Sales_Message_Days.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Schedule_Sales_Message_Days.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Schedule_Sales_Message_Days.FlatAppearance.BorderSize = 0
        Me.B_Schedule_Sales_Message_Days.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Schedule_Sales_Message_Days.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Schedule_Sales_Message_Days.ForeColor = System.Drawing.Color.White
        Me.B_Schedule_Sales_Message_Days.Location = New System.Drawing.Point(1364, 1387)
        Me.B_Schedule_Sales_Message_Days.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Schedule_Sales_Message_Days.Name = "B_Schedule_Sales_Message_Days"
        Me.B_Schedule_Sales_Message_Days.Size = New System.Drawing.Size(168, 34)
        Me.B_Schedule_Sales_Message_Days.TabIndex = 19676
        Me.B_Schedule_Sales_Message_Days.Text = "Sched Msg # Days"
        Me.B_Schedule_Sales_Message_Days.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Schedule_Sales_Message_Days.UseCompatibleTextRendering = True
        Me.B_Schedule_Sales_Message_Days.UseVisualStyleBackColor = True
        '
        'T_Schedule_Sales_Message_Days
        '
        Me.T_Schedule_Sales_Message_Days.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Schedule_Sales_Message_Days.Location = New System.Drawing.Point(1276, 1393)
        Me.T_Schedule_Sales_Message_Days.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Schedule_Sales_Message_Days.Name = "T_Schedule_Sales_Message_Days"
        Me.T_Schedule_Sales_Message_Days.Size = New System.Drawing.Size(69, 22)
        Me.T_Schedule_Sales_Message_Days.TabIndex = 19675
        '
        'BP_SqlBrowser
        '
        Me.BP_SqlBrowser.Location = New System.Drawing.Point(1568, 1118)
        Me.BP_SqlBrowser.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BP_SqlBrowser.Name = "BP_SqlBrowser"
        Me.BP_SqlBrowser.Size = New System.Drawing.Size(220, 34)
        Me.BP_SqlBrowser.TabIndex = 19677
        Me.BP_SqlBrowser.Text = "SQL Browser: Unknown"
        Me.BP_SqlBrowser.UseVisualStyleBackColor = True
        '
        'BP_Firewall
        '
        Me.BP_Firewall.Location = New System.Drawing.Point(1568, 1163)
        Me.BP_Firewall.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BP_Firewall.Name = "BP_Firewall"
        Me.BP_Firewall.Size = New System.Drawing.Size(220, 34)
        Me.BP_Firewall.TabIndex = 19678
        Me.BP_Firewall.Text = "Firewall: Unknown"
        Me.BP_Firewall.UseVisualStyleBackColor = True
        '
        'BP_Antivirus
        '
        Me.BP_Antivirus.Location = New System.Drawing.Point(1568, 1207)
        Me.BP_Antivirus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BP_Antivirus.Name = "BP_Antivirus"
        Me.BP_Antivirus.Size = New System.Drawing.Size(220, 34)
        Me.BP_Antivirus.TabIndex = 19679
        Me.BP_Antivirus.Text = "Antivirus: Unknown"
        Me.BP_Antivirus.UseVisualStyleBackColor = True
        '
        'BP_EveryonePermissions
        '
        Me.BP_EveryonePermissions.Location = New System.Drawing.Point(1568, 1253)
        Me.BP_EveryonePermissions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BP_EveryonePermissions.Name = "BP_EveryonePermissions"
        Me.BP_EveryonePermissions.Size = New System.Drawing.Size(220, 34)
        Me.BP_EveryonePermissions.TabIndex = 19680
        Me.BP_EveryonePermissions.Text = "'Everyone' Group: Unknown"
        Me.BP_EveryonePermissions.UseVisualStyleBackColor = True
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
        Me.BP_Refresh.Location = New System.Drawing.Point(1643, 1291)
        Me.BP_Refresh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BP_Refresh.Name = "BP_Refresh"
        Me.BP_Refresh.Size = New System.Drawing.Size(51, 50)
        Me.BP_Refresh.TabIndex = 19682
        Me.BP_Refresh.UseVisualStyleBackColor = False
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(1800, 1121)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(259, 30)
        Me.Label99.TabIndex = 18787
        Me.Label99.Text = "Browser Should be On"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(1800, 1168)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(240, 30)
        Me.Label100.TabIndex = 19683
        Me.Label100.Text = "Firewall Should be Off"
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(1800, 1258)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(229, 30)
        Me.Label101.TabIndex = 19684
        Me.Label101.Text = "Sharing Should be Granted"
        '
        'TG_Schedule_Sales_Message
        '
        Me.TG_Schedule_Sales_Message.Checked = False
        Me.TG_Schedule_Sales_Message.Location = New System.Drawing.Point(1472, 1349)
        Me.TG_Schedule_Sales_Message.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Schedule_Sales_Message.Name = "TG_Schedule_Sales_Message"
        Me.TG_Schedule_Sales_Message.Size = New System.Drawing.Size(56, 25)
        Me.TG_Schedule_Sales_Message.TabIndex = 19665
        '
        'TG_Whatsapp_Invoice_Automatic
        '
        Me.TG_Whatsapp_Invoice_Automatic.Checked = False
        Me.TG_Whatsapp_Invoice_Automatic.Location = New System.Drawing.Point(1201, 1428)
        Me.TG_Whatsapp_Invoice_Automatic.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Whatsapp_Invoice_Automatic.Name = "TG_Whatsapp_Invoice_Automatic"
        Me.TG_Whatsapp_Invoice_Automatic.Size = New System.Drawing.Size(56, 25)
        Me.TG_Whatsapp_Invoice_Automatic.TabIndex = 19662
        '
        'TG_Whatsapp_Invoice
        '
        Me.TG_Whatsapp_Invoice.Checked = False
        Me.TG_Whatsapp_Invoice.Location = New System.Drawing.Point(1201, 1387)
        Me.TG_Whatsapp_Invoice.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Whatsapp_Invoice.Name = "TG_Whatsapp_Invoice"
        Me.TG_Whatsapp_Invoice.Size = New System.Drawing.Size(56, 25)
        Me.TG_Whatsapp_Invoice.TabIndex = 19661
        '
        'TG_Invoice_Year_Prefix
        '
        Me.TG_Invoice_Year_Prefix.Checked = False
        Me.TG_Invoice_Year_Prefix.Location = New System.Drawing.Point(1201, 1349)
        Me.TG_Invoice_Year_Prefix.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_Invoice_Year_Prefix.Name = "TG_Invoice_Year_Prefix"
        Me.TG_Invoice_Year_Prefix.Size = New System.Drawing.Size(56, 25)
        Me.TG_Invoice_Year_Prefix.TabIndex = 19657
        '
        'ITalk_GroupBox9
        '
        Me.ITalk_GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox9.Controls.Add(Me.T_Repair_Order_SMS_Template)
        Me.ITalk_GroupBox9.Controls.Add(Me.B_Update_Repair_Order_SMS_Template)
        Me.ITalk_GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox9.Location = New System.Drawing.Point(1003, 1473)
        Me.ITalk_GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox9.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox9.Name = "ITalk_GroupBox9"
        Me.ITalk_GroupBox9.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.ITalk_GroupBox9.Size = New System.Drawing.Size(544, 162)
        Me.ITalk_GroupBox9.TabIndex = 18789
        Me.ITalk_GroupBox9.Text = "Repair Order SMS Template"
        '
        'T_Repair_Order_SMS_Template
        '
        Me.T_Repair_Order_SMS_Template.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Repair_Order_SMS_Template.Location = New System.Drawing.Point(16, 28)
        Me.T_Repair_Order_SMS_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Repair_Order_SMS_Template.Multiline = True
        Me.T_Repair_Order_SMS_Template.Name = "T_Repair_Order_SMS_Template"
        Me.T_Repair_Order_SMS_Template.Size = New System.Drawing.Size(338, 115)
        Me.T_Repair_Order_SMS_Template.TabIndex = 18664
        '
        'B_Update_Repair_Order_SMS_Template
        '
        Me.B_Update_Repair_Order_SMS_Template.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Repair_Order_SMS_Template.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Repair_Order_SMS_Template.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Repair_Order_SMS_Template.FlatAppearance.BorderSize = 0
        Me.B_Update_Repair_Order_SMS_Template.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Repair_Order_SMS_Template.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Update_Repair_Order_SMS_Template.ForeColor = System.Drawing.Color.White
        Me.B_Update_Repair_Order_SMS_Template.Location = New System.Drawing.Point(381, 38)
        Me.B_Update_Repair_Order_SMS_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Repair_Order_SMS_Template.Name = "B_Update_Repair_Order_SMS_Template"
        Me.B_Update_Repair_Order_SMS_Template.Size = New System.Drawing.Size(157, 96)
        Me.B_Update_Repair_Order_SMS_Template.TabIndex = 18663
        Me.B_Update_Repair_Order_SMS_Template.Text = "UPDATE REPAIR ORDER SMS TEMPLATE"
        Me.B_Update_Repair_Order_SMS_Template.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Repair_Order_SMS_Template.UseCompatibleTextRendering = True
        Me.B_Update_Repair_Order_SMS_Template.UseVisualStyleBackColor = True
        '
        'ITalk_GroupBox8
        '
        Me.ITalk_GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox8.Controls.Add(Me.T_Special_Order_SMS_Template)
        Me.ITalk_GroupBox8.Controls.Add(Me.B_Update_Special_Order_SMS_Template)
        Me.ITalk_GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox8.Location = New System.Drawing.Point(989, 1646)
        Me.ITalk_GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox8.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox8.Name = "ITalk_GroupBox8"
        Me.ITalk_GroupBox8.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.ITalk_GroupBox8.Size = New System.Drawing.Size(544, 162)
        Me.ITalk_GroupBox8.TabIndex = 18788
        Me.ITalk_GroupBox8.Text = "Special Order SMS Template"
        '
        'T_Special_Order_SMS_Template
        '
        Me.T_Special_Order_SMS_Template.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Special_Order_SMS_Template.Location = New System.Drawing.Point(16, 28)
        Me.T_Special_Order_SMS_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Special_Order_SMS_Template.Multiline = True
        Me.T_Special_Order_SMS_Template.Name = "T_Special_Order_SMS_Template"
        Me.T_Special_Order_SMS_Template.Size = New System.Drawing.Size(338, 115)
        Me.T_Special_Order_SMS_Template.TabIndex = 18664
        '
        'B_Update_Special_Order_SMS_Template
        '
        Me.B_Update_Special_Order_SMS_Template.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Special_Order_SMS_Template.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Special_Order_SMS_Template.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Special_Order_SMS_Template.FlatAppearance.BorderSize = 0
        Me.B_Update_Special_Order_SMS_Template.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Special_Order_SMS_Template.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Update_Special_Order_SMS_Template.ForeColor = System.Drawing.Color.White
        Me.B_Update_Special_Order_SMS_Template.Location = New System.Drawing.Point(381, 38)
        Me.B_Update_Special_Order_SMS_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Special_Order_SMS_Template.Name = "B_Update_Special_Order_SMS_Template"
        Me.B_Update_Special_Order_SMS_Template.Size = New System.Drawing.Size(157, 96)
        Me.B_Update_Special_Order_SMS_Template.TabIndex = 18663
        Me.B_Update_Special_Order_SMS_Template.Text = "UPDATE SPECIAL ORDER SMS TEMPLATE"
        Me.B_Update_Special_Order_SMS_Template.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Special_Order_SMS_Template.UseCompatibleTextRendering = True
        Me.B_Update_Special_Order_SMS_Template.UseVisualStyleBackColor = True
        '
        'ITalk_GroupBox7
        '
        Me.ITalk_GroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Gems_Inventory_B5)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label71)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Gems_Inventory_B4)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label66)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Gems_Inventory_B3)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label68)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Gems_Inventory_B2)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label69)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Gems_Inventory_B1)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label70)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_On_Account_Label)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label65)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Invoice_Print_B3)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label64)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Invoice_Print_B2)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label63)
        Me.ITalk_GroupBox7.Controls.Add(Me.T_Invoice_Print_B1)
        Me.ITalk_GroupBox7.Controls.Add(Me.B_Update_Botton_Names)
        Me.ITalk_GroupBox7.Controls.Add(Me.Label67)
        Me.ITalk_GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox7.Location = New System.Drawing.Point(1557, 529)
        Me.ITalk_GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox7.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox7.Name = "ITalk_GroupBox7"
        Me.ITalk_GroupBox7.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.ITalk_GroupBox7.Size = New System.Drawing.Size(459, 315)
        Me.ITalk_GroupBox7.TabIndex = 18692
        Me.ITalk_GroupBox7.Text = "Buttoms Naming"
        '
        'T_Gems_Inventory_B5
        '
        Me.T_Gems_Inventory_B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gems_Inventory_B5.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Gems_Inventory_B5.Location = New System.Drawing.Point(253, 281)
        Me.T_Gems_Inventory_B5.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gems_Inventory_B5.Name = "T_Gems_Inventory_B5"
        Me.T_Gems_Inventory_B5.Size = New System.Drawing.Size(191, 29)
        Me.T_Gems_Inventory_B5.TabIndex = 18692
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label71.Location = New System.Drawing.Point(257, 258)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(141, 20)
        Me.Label71.TabIndex = 18691
        Me.Label71.Text = "Gems Report Print 5"
        '
        'T_Gems_Inventory_B4
        '
        Me.T_Gems_Inventory_B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gems_Inventory_B4.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Gems_Inventory_B4.Location = New System.Drawing.Point(257, 225)
        Me.T_Gems_Inventory_B4.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gems_Inventory_B4.Name = "T_Gems_Inventory_B4"
        Me.T_Gems_Inventory_B4.Size = New System.Drawing.Size(191, 29)
        Me.T_Gems_Inventory_B4.TabIndex = 18690
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label66.Location = New System.Drawing.Point(260, 202)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(141, 20)
        Me.Label66.TabIndex = 18689
        Me.Label66.Text = "Gems Report Print 4"
        '
        'T_Gems_Inventory_B3
        '
        Me.T_Gems_Inventory_B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gems_Inventory_B3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Gems_Inventory_B3.Location = New System.Drawing.Point(257, 164)
        Me.T_Gems_Inventory_B3.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gems_Inventory_B3.Name = "T_Gems_Inventory_B3"
        Me.T_Gems_Inventory_B3.Size = New System.Drawing.Size(191, 29)
        Me.T_Gems_Inventory_B3.TabIndex = 18688
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label68.Location = New System.Drawing.Point(260, 142)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(141, 20)
        Me.Label68.TabIndex = 18687
        Me.Label68.Text = "Gems Report Print 3"
        '
        'T_Gems_Inventory_B2
        '
        Me.T_Gems_Inventory_B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gems_Inventory_B2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Gems_Inventory_B2.Location = New System.Drawing.Point(257, 110)
        Me.T_Gems_Inventory_B2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gems_Inventory_B2.Name = "T_Gems_Inventory_B2"
        Me.T_Gems_Inventory_B2.Size = New System.Drawing.Size(191, 29)
        Me.T_Gems_Inventory_B2.TabIndex = 18686
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label69.Location = New System.Drawing.Point(260, 87)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(141, 20)
        Me.Label69.TabIndex = 18685
        Me.Label69.Text = "Gems Report Print 2"
        '
        'T_Gems_Inventory_B1
        '
        Me.T_Gems_Inventory_B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gems_Inventory_B1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Gems_Inventory_B1.Location = New System.Drawing.Point(257, 57)
        Me.T_Gems_Inventory_B1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Gems_Inventory_B1.Name = "T_Gems_Inventory_B1"
        Me.T_Gems_Inventory_B1.Size = New System.Drawing.Size(191, 29)
        Me.T_Gems_Inventory_B1.TabIndex = 18684
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label70.Location = New System.Drawing.Point(260, 33)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(141, 20)
        Me.Label70.TabIndex = 18683
        Me.Label70.Text = "Gems Report Print 1"
        '
        'T_On_Account_Label
        '
        Me.T_On_Account_Label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_On_Account_Label.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_On_Account_Label.Location = New System.Drawing.Point(11, 225)
        Me.T_On_Account_Label.Margin = New System.Windows.Forms.Padding(4)
        Me.T_On_Account_Label.Name = "T_On_Account_Label"
        Me.T_On_Account_Label.Size = New System.Drawing.Size(221, 29)
        Me.T_On_Account_Label.TabIndex = 18682
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Label65.Location = New System.Drawing.Point(13, 202)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(273, 23)
        Me.Label65.TabIndex = 18681
        Me.Label65.Text = "Sales Order On Account / Layaway"
        '
        'T_Invoice_Print_B3
        '
        Me.T_Invoice_Print_B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Print_B3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Invoice_Print_B3.Location = New System.Drawing.Point(11, 164)
        Me.T_Invoice_Print_B3.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Print_B3.Name = "T_Invoice_Print_B3"
        Me.T_Invoice_Print_B3.Size = New System.Drawing.Size(221, 29)
        Me.T_Invoice_Print_B3.TabIndex = 18680
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label64.Location = New System.Drawing.Point(13, 142)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(131, 20)
        Me.Label64.TabIndex = 18679
        Me.Label64.Text = "Sales Order Print 3"
        '
        'T_Invoice_Print_B2
        '
        Me.T_Invoice_Print_B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Print_B2.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Invoice_Print_B2.Location = New System.Drawing.Point(11, 110)
        Me.T_Invoice_Print_B2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Print_B2.Name = "T_Invoice_Print_B2"
        Me.T_Invoice_Print_B2.Size = New System.Drawing.Size(221, 29)
        Me.T_Invoice_Print_B2.TabIndex = 18678
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label63.Location = New System.Drawing.Point(13, 87)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(131, 20)
        Me.Label63.TabIndex = 18677
        Me.Label63.Text = "Sales Order Print 2"
        '
        'T_Invoice_Print_B1
        '
        Me.T_Invoice_Print_B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Invoice_Print_B1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.T_Invoice_Print_B1.Location = New System.Drawing.Point(11, 57)
        Me.T_Invoice_Print_B1.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Print_B1.Name = "T_Invoice_Print_B1"
        Me.T_Invoice_Print_B1.Size = New System.Drawing.Size(221, 29)
        Me.T_Invoice_Print_B1.TabIndex = 18676
        '
        'B_Update_Botton_Names
        '
        Me.B_Update_Botton_Names.BackColor = System.Drawing.Color.Gray
        Me.B_Update_Botton_Names.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update_Botton_Names.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Update_Botton_Names.FlatAppearance.BorderSize = 0
        Me.B_Update_Botton_Names.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update_Botton_Names.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Update_Botton_Names.ForeColor = System.Drawing.Color.White
        Me.B_Update_Botton_Names.Location = New System.Drawing.Point(27, 267)
        Me.B_Update_Botton_Names.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update_Botton_Names.Name = "B_Update_Botton_Names"
        Me.B_Update_Botton_Names.Size = New System.Drawing.Size(139, 38)
        Me.B_Update_Botton_Names.TabIndex = 18675
        Me.B_Update_Botton_Names.Text = "UPDATE"
        Me.B_Update_Botton_Names.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Update_Botton_Names.UseCompatibleTextRendering = True
        Me.B_Update_Botton_Names.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Segoe UI", 8.75!)
        Me.Label67.Location = New System.Drawing.Point(13, 33)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(131, 20)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Sales Order Print 1"
        '
        'ITalk_GroupBox6
        '
        Me.ITalk_GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox6.Controls.Add(Me.T_Bday_SMS_Template)
        Me.ITalk_GroupBox6.Controls.Add(Me.Button8)
        Me.ITalk_GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox6.Location = New System.Drawing.Point(13, 1662)
        Me.ITalk_GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox6.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox6.Name = "ITalk_GroupBox6"
        Me.ITalk_GroupBox6.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.ITalk_GroupBox6.Size = New System.Drawing.Size(949, 144)
        Me.ITalk_GroupBox6.TabIndex = 18692
        Me.ITalk_GroupBox6.Text = "Birthday SMS Template"
        '
        'T_Bday_SMS_Template
        '
        Me.T_Bday_SMS_Template.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Bday_SMS_Template.Location = New System.Drawing.Point(19, 28)
        Me.T_Bday_SMS_Template.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Bday_SMS_Template.Multiline = True
        Me.T_Bday_SMS_Template.Name = "T_Bday_SMS_Template"
        Me.T_Bday_SMS_Template.Size = New System.Drawing.Size(767, 115)
        Me.T_Bday_SMS_Template.TabIndex = 18664
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(795, 38)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(145, 96)
        Me.Button8.TabIndex = 18663
        Me.Button8.Text = "UPDATE BIRTHDAY TEMPLATE"
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseCompatibleTextRendering = True
        Me.Button8.UseVisualStyleBackColor = True
        '
        'ITalk_GroupBox5
        '
        Me.ITalk_GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox5.Controls.Add(Me.Label59)
        Me.ITalk_GroupBox5.Controls.Add(Me.Label58)
        Me.ITalk_GroupBox5.Controls.Add(Me.Label57)
        Me.ITalk_GroupBox5.Controls.Add(Me.Label56)
        Me.ITalk_GroupBox5.Controls.Add(Me.TG_End_Day_Summary)
        Me.ITalk_GroupBox5.Controls.Add(Me.TG_End_Day_Dashboard)
        Me.ITalk_GroupBox5.Controls.Add(Me.TG_End_Day_Sales_Report)
        Me.ITalk_GroupBox5.Controls.Add(Me.TG_End_Day_Dates_References)
        Me.ITalk_GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox5.Location = New System.Drawing.Point(1557, 359)
        Me.ITalk_GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox5.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox5.Name = "ITalk_GroupBox5"
        Me.ITalk_GroupBox5.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.ITalk_GroupBox5.Size = New System.Drawing.Size(459, 159)
        Me.ITalk_GroupBox5.TabIndex = 18692
        Me.ITalk_GroupBox5.Text = "End Of Day Management"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(221, 94)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(152, 23)
        Me.Label59.TabIndex = 18687
        Me.Label59.Text = "Transactions Dates"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(221, 50)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(104, 23)
        Me.Label58.TabIndex = 18686
        Me.Label58.Text = "Sales Report"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(11, 94)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(138, 23)
        Me.Label57.TabIndex = 18685
        Me.Label57.Text = "Summary Report"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(11, 50)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(125, 23)
        Me.Label56.TabIndex = 18684
        Me.Label56.Text = "P And L Report"
        '
        'TG_End_Day_Summary
        '
        Me.TG_End_Day_Summary.Checked = False
        Me.TG_End_Day_Summary.Location = New System.Drawing.Point(157, 94)
        Me.TG_End_Day_Summary.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_End_Day_Summary.Name = "TG_End_Day_Summary"
        Me.TG_End_Day_Summary.Size = New System.Drawing.Size(56, 25)
        Me.TG_End_Day_Summary.TabIndex = 2
        '
        'TG_End_Day_Dashboard
        '
        Me.TG_End_Day_Dashboard.Checked = False
        Me.TG_End_Day_Dashboard.Location = New System.Drawing.Point(157, 50)
        Me.TG_End_Day_Dashboard.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_End_Day_Dashboard.Name = "TG_End_Day_Dashboard"
        Me.TG_End_Day_Dashboard.Size = New System.Drawing.Size(56, 25)
        Me.TG_End_Day_Dashboard.TabIndex = 3
        '
        'TG_End_Day_Sales_Report
        '
        Me.TG_End_Day_Sales_Report.Checked = False
        Me.TG_End_Day_Sales_Report.Location = New System.Drawing.Point(381, 50)
        Me.TG_End_Day_Sales_Report.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_End_Day_Sales_Report.Name = "TG_End_Day_Sales_Report"
        Me.TG_End_Day_Sales_Report.Size = New System.Drawing.Size(56, 25)
        Me.TG_End_Day_Sales_Report.TabIndex = 4
        '
        'TG_End_Day_Dates_References
        '
        Me.TG_End_Day_Dates_References.Checked = False
        Me.TG_End_Day_Dates_References.Location = New System.Drawing.Point(381, 94)
        Me.TG_End_Day_Dates_References.Margin = New System.Windows.Forms.Padding(4)
        Me.TG_End_Day_Dates_References.Name = "TG_End_Day_Dates_References"
        Me.TG_End_Day_Dates_References.Size = New System.Drawing.Size(56, 25)
        Me.TG_End_Day_Dates_References.TabIndex = 5
        '
        'ITalk_GroupBox4
        '
        Me.ITalk_GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_GroupBox4.Controls.Add(Me.Label49)
        Me.ITalk_GroupBox4.Controls.Add(Me.T_Gold_Purchase_Purity_22K)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label47)
        Me.ITalk_GroupBox4.Controls.Add(Me.T_Gold_Purchase_Purity_24K)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label48)
        Me.ITalk_GroupBox4.Controls.Add(Me.T_Gold_Purchase_Purity_21K)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label46)
        Me.ITalk_GroupBox4.Controls.Add(Me.T_Gold_Purchase_Purity_14K)
        Me.ITalk_GroupBox4.Controls.Add(Me.Button6)
        Me.ITalk_GroupBox4.Controls.Add(Me.Label45)
        Me.ITalk_GroupBox4.Controls.Add(Me.T_Gold_Purchase_Purity_18K)
        Me.ITalk_GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ITalk_GroupBox4.Location = New System.Drawing.Point(1557, 156)
        Me.ITalk_GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.ITalk_GroupBox4.MinimumSize = New System.Drawing.Size(157, 62)
        Me.ITalk_GroupBox4.Name = "ITalk_GroupBox4"
        Me.ITalk_GroupBox4.Padding = New System.Windows.Forms.Padding(5, 34, 5, 6)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
