Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGrid = New System.Windows.Forms.DataGridView
        Me.T_Query = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.T_From = New System.Windows.Forms.TextBox
        Me.T_To = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.T_Code = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.T_Bulk_User = New System.Windows.Forms.TextBox
        Me.T_Bulk_Password = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.DG = New System.Windows.Forms.DataGridView
        Me.Shape = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.low_size = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.high_size = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.color = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clarity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.caratprice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.datevalue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.B_Print_Barcod = New System.Windows.Forms.Button
        Me.B_Shopify = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.B_Create_PRN_File = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.T_Database_Version = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.T_Application_Version = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.T_Config_File = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.T_RFID = New System.Windows.Forms.TextBox
        Me.B_RFID = New System.Windows.Forms.Button
        Me.Button68 = New System.Windows.Forms.Button
        Me.Button64 = New System.Windows.Forms.Button
        Me.B_Browse = New System.Windows.Forms.Button
        Me.T_Directory = New System.Windows.Forms.TextBox
        Me.Button63 = New System.Windows.Forms.Button
        Me.B_Sales_Archive_Query = New System.Windows.Forms.Button
        Me.T_Sales_Archive_Query = New System.Windows.Forms.TextBox
        Me.TG_Production_Module2 = New SyriLix.Toggle
        Me.Label12 = New System.Windows.Forms.Label
        Me.TG_Sales_Simulation = New SyriLix.Toggle
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button48 = New System.Windows.Forms.Button
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox
        Me.T_DownLoad_Location = New System.Windows.Forms.TextBox
        Me.Button47 = New System.Windows.Forms.Button
        Me.T_Application_Update_Location = New System.Windows.Forms.TextBox
        Me.Button46 = New System.Windows.Forms.Button
        Me.T_Allowed_Flat_Discount_Sales_Order_Gold = New System.Windows.Forms.TextBox
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.T_Secondary_Currency_PO_Labor_Increase = New System.Windows.Forms.TextBox
        Me.Button42 = New System.Windows.Forms.Button
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.T_SALES_SMS_TEMPLATE = New System.Windows.Forms.TextBox
        Me.B_UPDATE_SALES_SMS_TEMPLATE = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.B_View = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button67 = New System.Windows.Forms.Button
        Me.Button66 = New System.Windows.Forms.Button
        Me.Button65 = New System.Windows.Forms.Button
        Me.Button62 = New System.Windows.Forms.Button
        Me.Button61 = New System.Windows.Forms.Button
        Me.Button60 = New System.Windows.Forms.Button
        Me.Button56 = New System.Windows.Forms.Button
        Me.B_View_Images = New System.Windows.Forms.Button
        Me.Button49 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Button37 = New System.Windows.Forms.Button
        Me.L_Connection = New System.Windows.Forms.Label
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.T_Weight = New System.Windows.Forms.TextBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.T_PORT_READER = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.CB_Website_Integration = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.T_Integration_URL = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.T_Integration_Secret = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CB_Integration_Type = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.T_Integration_Key = New System.Windows.Forms.TextBox
        Me.B_Website_Update = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.B_Decrypt = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.T_Key2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.T_Key1 = New System.Windows.Forms.TextBox
        Me.B_Encrypt = New System.Windows.Forms.Button
        Me.VELTENIX_CONFIG = New System.Windows.Forms.TabPage
        Me.Label208 = New System.Windows.Forms.Label
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix = New SyriLix.Toggle
        Me.Label207 = New System.Windows.Forms.Label
        Me.TG_Print_Double_Invoice = New SyriLix.Toggle
        Me.B_Repair_Order_Directory = New System.Windows.Forms.Button
        Me.T_Repair_Order_Directory = New System.Windows.Forms.TextBox
        Me.Label206 = New System.Windows.Forms.Label
        Me.B_Stock_Directory = New System.Windows.Forms.Button
        Me.T_Stock_Directory = New System.Windows.Forms.TextBox
        Me.Label205 = New System.Windows.Forms.Label
        Me.B_Monture_Directory = New System.Windows.Forms.Button
        Me.T_Monture_Directory = New System.Windows.Forms.TextBox
        Me.Label204 = New System.Windows.Forms.Label
        Me.B_Stones_Directory = New System.Windows.Forms.Button
        Me.T_Stones_Directory = New System.Windows.Forms.TextBox
        Me.Label203 = New System.Windows.Forms.Label
        Me.B_PO_Directory = New System.Windows.Forms.Button
        Me.T_PO_Directory = New System.Windows.Forms.TextBox
        Me.Label202 = New System.Windows.Forms.Label
        Me.B_Production_Order_Directory = New System.Windows.Forms.Button
        Me.T_Production_Order_Directory = New System.Windows.Forms.TextBox
        Me.Label201 = New System.Windows.Forms.Label
        Me.B_Barcode_Label_Production = New System.Windows.Forms.Button
        Me.T_Barcode_Label_Production = New System.Windows.Forms.TextBox
        Me.Label200 = New System.Windows.Forms.Label
        Me.B_Barcode_Label_Diamond2 = New System.Windows.Forms.Button
        Me.T_Barcode_Label_Diamond2 = New System.Windows.Forms.TextBox
        Me.Label199 = New System.Windows.Forms.Label
        Me.B_Barcode_Label_Diamond = New System.Windows.Forms.Button
        Me.T_Barcode_Label_Diamond = New System.Windows.Forms.TextBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.B_Barcode_Label_Stone = New System.Windows.Forms.Button
        Me.T_Barcode_Label_Stone = New System.Windows.Forms.TextBox
        Me.Label197 = New System.Windows.Forms.Label
        Me.B_Barcode_Label = New System.Windows.Forms.Button
        Me.T_Barcode_Label = New System.Windows.Forms.TextBox
        Me.Label196 = New System.Windows.Forms.Label
        Me.B_COM_Port = New System.Windows.Forms.Button
        Me.T_COM_Port = New System.Windows.Forms.TextBox
        Me.Label194 = New System.Windows.Forms.Label
        Me.B_PC_Drive = New System.Windows.Forms.Button
        Me.T_PC_Drive = New System.Windows.Forms.TextBox
        Me.Label195 = New System.Windows.Forms.Label
        Me.Label193 = New System.Windows.Forms.Label
        Me.TG_Allow_Zero_Gold_Prduction = New SyriLix.Toggle
        Me.Label192 = New System.Windows.Forms.Label
        Me.TG_Quote_Management = New SyriLix.Toggle
        Me.Label191 = New System.Windows.Forms.Label
        Me.TG_Inventory_Warehouses = New SyriLix.Toggle
        Me.Label190 = New System.Windows.Forms.Label
        Me.TG_Daily_Summary_Transactions = New SyriLix.Toggle
        Me.Label189 = New System.Windows.Forms.Label
        Me.TG_Inventory_Validation = New SyriLix.Toggle
        Me.Label188 = New System.Windows.Forms.Label
        Me.TG_RV_PV_Approval = New SyriLix.Toggle
        Me.Label187 = New System.Windows.Forms.Label
        Me.TG_Diamonds_Inventory_Filter_By_Ounce = New SyriLix.Toggle
        Me.B_SMS_Body_Production_Order = New System.Windows.Forms.Button
        Me.T_SMS_Body_Production_Order = New System.Windows.Forms.TextBox
        Me.Label186 = New System.Windows.Forms.Label
        Me.B_Google_Drive = New System.Windows.Forms.Button
        Me.T_Google_Drive = New System.Windows.Forms.TextBox
        Me.Label185 = New System.Windows.Forms.Label
        Me.B_MDF = New System.Windows.Forms.Button
        Me.T_MDF = New System.Windows.Forms.TextBox
        Me.Label184 = New System.Windows.Forms.Label
        Me.B_LDF = New System.Windows.Forms.Button
        Me.T_LDF = New System.Windows.Forms.TextBox
        Me.Label183 = New System.Windows.Forms.Label
        Me.B_USB_Drive = New System.Windows.Forms.Button
        Me.T_USB_Drive = New System.Windows.Forms.TextBox
        Me.Label176 = New System.Windows.Forms.Label
        Me.B_Source = New System.Windows.Forms.Button
        Me.T_Source = New System.Windows.Forms.TextBox
        Me.Label175 = New System.Windows.Forms.Label
        Me.Label182 = New System.Windows.Forms.Label
        Me.TG_Sales_VAT_Calculations = New SyriLix.Toggle
        Me.Label181 = New System.Windows.Forms.Label
        Me.TG_Load_Grid_After_Inventory_Maintenance = New SyriLix.Toggle
        Me.Label180 = New System.Windows.Forms.Label
        Me.TG_Inv_Contain_Multiple_Wwarehouses = New SyriLix.Toggle
        Me.Label179 = New System.Windows.Forms.Label
        Me.TG_Bill_Repairs = New SyriLix.Toggle
        Me.B_Gold_Ounce_Buying_Downlift = New System.Windows.Forms.Button
        Me.T_Gold_Ounce_Buying_Downlift = New System.Windows.Forms.TextBox
        Me.Label178 = New System.Windows.Forms.Label
        Me.B_Gold_Ounce_Selling_Uplift = New System.Windows.Forms.Button
        Me.T_Gold_Ounce_Selling_Uplift = New System.Windows.Forms.TextBox
        Me.Label177 = New System.Windows.Forms.Label
        Me.Label174 = New System.Windows.Forms.Label
        Me.TG_PO_Cost_To_Supplier = New SyriLix.Toggle
        Me.Label173 = New System.Windows.Forms.Label
        Me.TG_Print_Invoice_A4 = New SyriLix.Toggle
        Me.Label172 = New System.Windows.Forms.Label
        Me.TG_Print_Invoice = New SyriLix.Toggle
        Me.B_Diamond_PO_Ct_Tag_Prefix = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Ct_Tag_Prefix = New System.Windows.Forms.TextBox
        Me.Label171 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Stones_Tag_Prefix = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Stones_Tag_Prefix = New System.Windows.Forms.TextBox
        Me.Label170 = New System.Windows.Forms.Label
        Me.Label168 = New System.Windows.Forms.Label
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display = New SyriLix.Toggle
        Me.Label169 = New System.Windows.Forms.Label
        Me.TG_Skip_Bill = New SyriLix.Toggle
        Me.Label167 = New System.Windows.Forms.Label
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones = New SyriLix.Toggle
        Me.Label166 = New System.Windows.Forms.Label
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs = New SyriLix.Toggle
        Me.B_Diamond_PO_Stones_Tag_Display = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Stones_Tag_Display = New System.Windows.Forms.TextBox
        Me.Label165 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Gold_Tag_Display = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Gold_Tag_Display = New System.Windows.Forms.TextBox
        Me.Label164 = New System.Windows.Forms.Label
        Me.B_Default_Client_Country = New System.Windows.Forms.Button
        Me.T_Default_Client_Country = New System.Windows.Forms.TextBox
        Me.Label163 = New System.Windows.Forms.Label
        Me.B_Service_Management_Module_Name = New System.Windows.Forms.Button
        Me.T_Service_Management_Module_Name = New System.Windows.Forms.TextBox
        Me.Label162 = New System.Windows.Forms.Label
        Me.B_Main_Image_Y_Axis = New System.Windows.Forms.Button
        Me.T_Main_Image_Y_Axis = New System.Windows.Forms.TextBox
        Me.Label161 = New System.Windows.Forms.Label
        Me.B_Main_Image_X_Axis = New System.Windows.Forms.Button
        Me.T_Main_Image_X_Axis = New System.Windows.Forms.TextBox
        Me.Label160 = New System.Windows.Forms.Label
        Me.B_Default_Sales_Source = New System.Windows.Forms.Button
        Me.T_Default_Sales_Source = New System.Windows.Forms.TextBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.B_Print_External_Location = New System.Windows.Forms.Button
        Me.T_Print_External_Location = New System.Windows.Forms.TextBox
        Me.Label158 = New System.Windows.Forms.Label
        Me.Label157 = New System.Windows.Forms.Label
        Me.TG_Print_External = New SyriLix.Toggle
        Me.B_Barcode_Print_From = New System.Windows.Forms.Button
        Me.T_Barcode_Print_From = New System.Windows.Forms.TextBox
        Me.Label156 = New System.Windows.Forms.Label
        Me.B_Barcode_Print_Mode = New System.Windows.Forms.Button
        Me.T_Barcode_Print_Mode = New System.Windows.Forms.TextBox
        Me.Label155 = New System.Windows.Forms.Label
        Me.B_Main_Gold_Fund_Type = New System.Windows.Forms.Button
        Me.T_Main_Gold_Fund_Type = New System.Windows.Forms.TextBox
        Me.Label154 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other7 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other7 = New System.Windows.Forms.TextBox
        Me.Label153 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other6 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other6 = New System.Windows.Forms.TextBox
        Me.Label152 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other5 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other5 = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other4 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other4 = New System.Windows.Forms.TextBox
        Me.Label150 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other3 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other3 = New System.Windows.Forms.TextBox
        Me.Label149 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other2 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other2 = New System.Windows.Forms.TextBox
        Me.Label148 = New System.Windows.Forms.Label
        Me.B_Diamond_PO_Other1 = New System.Windows.Forms.Button
        Me.T_Diamond_PO_Other1 = New System.Windows.Forms.TextBox
        Me.Label147 = New System.Windows.Forms.Label
        Me.Label146 = New System.Windows.Forms.Label
        Me.TG_Inventory_PO_Secondary_Currency = New SyriLix.Toggle
        Me.B_Barcode_Label_Repairs = New System.Windows.Forms.Button
        Me.T_Barcode_Label_Repairs = New System.Windows.Forms.TextBox
        Me.Label145 = New System.Windows.Forms.Label
        Me.Label144 = New System.Windows.Forms.Label
        Me.TG_Repair_Print_Tag_Automatic = New SyriLix.Toggle
        Me.B_Images_Location = New System.Windows.Forms.Button
        Me.T_Images_Location = New System.Windows.Forms.TextBox
        Me.Label142 = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.TG_Production_Multiple_Qty_Handling = New SyriLix.Toggle
        Me.Label140 = New System.Windows.Forms.Label
        Me.TG_Repair_Auto_Supp_Gold_Calc = New SyriLix.Toggle
        Me.Label139 = New System.Windows.Forms.Label
        Me.TG_Supplier_Default_Currency = New SyriLix.Toggle
        Me.Label138 = New System.Windows.Forms.Label
        Me.TG_Single_Product = New SyriLix.Toggle
        Me.B_VAT_Type = New System.Windows.Forms.Button
        Me.T_VAT_Type = New System.Windows.Forms.TextBox
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.TG_Inventory_Add_Deduct_Maintenance = New SyriLix.Toggle
        Me.Label134 = New System.Windows.Forms.Label
        Me.TG_Repair_SMS_Automatic = New SyriLix.Toggle
        Me.B_Application_Location = New System.Windows.Forms.Button
        Me.T_Application_Location = New System.Windows.Forms.TextBox
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label132 = New System.Windows.Forms.Label
        Me.TG_Split_Charges = New SyriLix.Toggle
        Me.B_Currency_Control = New System.Windows.Forms.Button
        Me.T_Currency_Control = New System.Windows.Forms.TextBox
        Me.Label131 = New System.Windows.Forms.Label
        Me.B_Main_Currency_Label = New System.Windows.Forms.Button
        Me.T_Main_Currency_Label = New System.Windows.Forms.TextBox
        Me.Label130 = New System.Windows.Forms.Label
        Me.B_Secondary_Currency_Label = New System.Windows.Forms.Button
        Me.T_Secondary_Currency_Label = New System.Windows.Forms.TextBox
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.TG_Secondary_Currency_Feature = New SyriLix.Toggle
        Me.B_Sales_Order_Inventory_Default = New System.Windows.Forms.Button
        Me.T_Sales_Order_Inventory_Default = New System.Windows.Forms.TextBox
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.TG_Client_Voucher_Extra_Copy = New SyriLix.Toggle
        Me.B_Supplier_Image_Directory = New System.Windows.Forms.Button
        Me.T_Supplier_Image_Directory = New System.Windows.Forms.TextBox
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label124 = New System.Windows.Forms.Label
        Me.TG_Certificate_No_Layout = New SyriLix.Toggle
        Me.Label123 = New System.Windows.Forms.Label
        Me.TG_Override_Exchange_Rate = New SyriLix.Toggle
        Me.B_Invoice_Directory = New System.Windows.Forms.Button
        Me.T_Invoice_Directory = New System.Windows.Forms.TextBox
        Me.Label122 = New System.Windows.Forms.Label
        Me.B_Email_Password = New System.Windows.Forms.Button
        Me.T_Email_Password = New System.Windows.Forms.TextBox
        Me.Label121 = New System.Windows.Forms.Label
        Me.B_Email_User = New System.Windows.Forms.Button
        Me.T_Email_User = New System.Windows.Forms.TextBox
        Me.Label120 = New System.Windows.Forms.Label
        Me.B_SMTP_Port = New System.Windows.Forms.Button
        Me.T_SMTP_Port = New System.Windows.Forms.TextBox
        Me.Label119 = New System.Windows.Forms.Label
        Me.B_SMTP_Server = New System.Windows.Forms.Button
        Me.T_SMTP_Server = New System.Windows.Forms.TextBox
        Me.Label118 = New System.Windows.Forms.Label
        Me.Button55 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.TG_Payroll_Module = New SyriLix.Toggle
        Me.Label115 = New System.Windows.Forms.Label
        Me.TG_Sales_Client_Supplier = New SyriLix.Toggle
        Me.Label114 = New System.Windows.Forms.Label
        Me.TG_Future_Payments_Reminder = New SyriLix.Toggle
        Me.B_Rappaprt_Password = New System.Windows.Forms.Button
        Me.T_Rappaprt_Password = New System.Windows.Forms.TextBox
        Me.Label113 = New System.Windows.Forms.Label
        Me.B_Rappaprt_User_Name = New System.Windows.Forms.Button
        Me.T_Rappaprt_User_Name = New System.Windows.Forms.TextBox
        Me.Label112 = New System.Windows.Forms.Label
        Me.B_Gem_Shapes = New System.Windows.Forms.Button
        Me.T_Gem_Shapes = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.TG_Retrieve_Rappaport_Price_Automatically = New SyriLix.Toggle
        Me.B_Update_Migrated_Inventory_ID = New System.Windows.Forms.Button
        Me.T_Update_Migrated_Inventory_ID = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TG_Services_Module = New SyriLix.Toggle
        Me.Label143 = New System.Windows.Forms.Label
        Me.TG_Quotation = New SyriLix.Toggle
        Me.Label136 = New System.Windows.Forms.Label
        Me.TG_Manufacturing = New SyriLix.Toggle
        Me.T = New System.Windows.Forms.Label
        Me.Toggle13 = New SyriLix.Toggle
        Me.Label101 = New System.Windows.Forms.Label
        Me.TG_Wholesale = New SyriLix.Toggle
        Me.Label99 = New System.Windows.Forms.Label
        Me.TG_Dashboard = New SyriLix.Toggle
        Me.Label87 = New System.Windows.Forms.Label
        Me.TG_Special_Order = New SyriLix.Toggle
        Me.Label58 = New System.Windows.Forms.Label
        Me.TG_Settings = New SyriLix.Toggle
        Me.Label49 = New System.Windows.Forms.Label
        Me.TG_Polish = New SyriLix.Toggle
        Me.Label48 = New System.Windows.Forms.Label
        Me.TG_Consignment = New SyriLix.Toggle
        Me.Label44 = New System.Windows.Forms.Label
        Me.TG_Gold_Purchase = New SyriLix.Toggle
        Me.Label24 = New System.Windows.Forms.Label
        Me.TG_Production = New SyriLix.Toggle
        Me.Label23 = New System.Windows.Forms.Label
        Me.TG_Repairs = New SyriLix.Toggle
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button59 = New System.Windows.Forms.Button
        Me.T_Inv_Report_Print_Template = New System.Windows.Forms.TextBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.Button58 = New System.Windows.Forms.Button
        Me.T_Default_Main_Screen = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.B_Screen_Resolution = New System.Windows.Forms.Button
        Me.T_Screen_Resolution = New System.Windows.Forms.TextBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.B_Single_Tag = New System.Windows.Forms.Button
        Me.T_Single_Tag = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.B_Manufacturing_Directory = New System.Windows.Forms.Button
        Me.T_Manufacturing_Directory = New System.Windows.Forms.TextBox
        Me.Label105 = New System.Windows.Forms.Label
        Me.B_Invoice_Layout = New System.Windows.Forms.Button
        Me.T_Invoice_Layout = New System.Windows.Forms.TextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.B_Client_Report = New System.Windows.Forms.Button
        Me.T_Client_Report = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.B_Polish_Label = New System.Windows.Forms.Button
        Me.T_Polish_Label = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.B_Repair_Receipt_Copies = New System.Windows.Forms.Button
        Me.T_Repair_Receipt_Copies = New System.Windows.Forms.TextBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.B_Other_Stock_Cost_Price = New System.Windows.Forms.Button
        Me.T_Other_Stock_Cost_Price = New System.Windows.Forms.TextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Button57 = New System.Windows.Forms.Button
        Me.T_Client_Image_Directory = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.B_Exchange_Days = New System.Windows.Forms.Button
        Me.T_Exchange_Days = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.B_Stock_Type = New System.Windows.Forms.Button
        Me.T_Default_Stock_Type_PO_Gold = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.B_Cost_Stones = New System.Windows.Forms.Button
        Me.T_Cost_Stones = New System.Windows.Forms.TextBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.B_Settings_S_ID = New System.Windows.Forms.Button
        Me.T_Settings_S_ID = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.B_Sync_Directory = New System.Windows.Forms.Button
        Me.T_Sync_Directory = New System.Windows.Forms.TextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.B_Target_DB = New System.Windows.Forms.Button
        Me.T_Target_DB = New System.Windows.Forms.TextBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.B_Source_DB = New System.Windows.Forms.Button
        Me.T_Source_DB = New System.Windows.Forms.TextBox
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.B_Default_Warehouse = New System.Windows.Forms.Button
        Me.T_Default_Warehouse = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.B_Instance = New System.Windows.Forms.Button
        Me.T_Instance = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.B_Server = New System.Windows.Forms.Button
        Me.T_Server = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.B_Tenant = New System.Windows.Forms.Button
        Me.T_Tenant = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.B_Settings_SMS = New System.Windows.Forms.Button
        Me.T_Settings_SMS = New System.Windows.Forms.TextBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.B_Polsih_SMS = New System.Windows.Forms.Button
        Me.T_Polish_SMS = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.B_Settings_Image_Directory = New System.Windows.Forms.Button
        Me.T_Settings_Image_Directory = New System.Windows.Forms.TextBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.B_SMS3 = New System.Windows.Forms.Button
        Me.T_SMS3 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.B_SMS2 = New System.Windows.Forms.Button
        Me.T_SMS2 = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.B_SMS1 = New System.Windows.Forms.Button
        Me.T_SMS1 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.B_SMS3_Name = New System.Windows.Forms.Button
        Me.T_SMS3_Name = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.B_SMS2_Name = New System.Windows.Forms.Button
        Me.T_SMS2_Name = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.B_SMS1_Name = New System.Windows.Forms.Button
        Me.T_SMS1_Name = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.B_Highlight = New System.Windows.Forms.Button
        Me.T_Highlight = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.B_Repair_S_ID = New System.Windows.Forms.Button
        Me.T_Repair_S_ID = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.B_Prod_S_ID = New System.Windows.Forms.Button
        Me.T_Prod_S_ID = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.B_Special_Order = New System.Windows.Forms.Button
        Me.T_Special_Order_Directory = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.B_User_Directory = New System.Windows.Forms.Button
        Me.T_User_Directory = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.B_Margin_Profit = New System.Windows.Forms.Button
        Me.T_Margin_Profit = New System.Windows.Forms.TextBox
        Me.B_ExportCSV = New System.Windows.Forms.Button
        Me.T_Export_CSV = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.B_Add = New System.Windows.Forms.Button
        Me.T_Add = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.B_Mult = New System.Windows.Forms.Button
        Me.T_Mult = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.B_SMS_Sales = New System.Windows.Forms.Button
        Me.T_SMS_Sales = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.B_Prefix_Production = New System.Windows.Forms.Button
        Me.T_Prefix_Production = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.B_Prefix_Diamond = New System.Windows.Forms.Button
        Me.T_Prefix_Diamond = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.B_Prefix_Gold = New System.Windows.Forms.Button
        Me.T_Prefix_Gold = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.B_Polish_Image_Directory = New System.Windows.Forms.Button
        Me.T_Polish_Image = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.B_Update_Return = New System.Windows.Forms.Button
        Me.T_Return = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Button51 = New System.Windows.Forms.Button
        Me.T_Crystal_Reports = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button54 = New System.Windows.Forms.Button
        Me.T_Name = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button53 = New System.Windows.Forms.Button
        Me.T_Main_Image_Height = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button52 = New System.Windows.Forms.Button
        Me.T_Main_Image_Width = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.B_Main_Image = New System.Windows.Forms.Button
        Me.T_Main_Image = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.B_Password = New System.Windows.Forms.Button
        Me.T_Password = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.B_User_Name = New System.Windows.Forms.Button
        Me.T_User_Name = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.B_Sender_ID = New System.Windows.Forms.Button
        Me.T_Sender_ID = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TG_Simplify_Cash_RV_PV_Screens = New SyriLix.Toggle
        Me.TG_Sales_Order_Auto_Add = New SyriLix.Toggle
        Me.TG_Print_All_Data_In_The_Grid = New SyriLix.Toggle
        Me.TG_Order_Return_Lookup_Visible = New SyriLix.Toggle
        Me.TG_Discount_Sales_Enabled = New SyriLix.Toggle
        Me.TG_Client_PV = New SyriLix.Toggle
        Me.TG_Print_Old_Tags = New SyriLix.Toggle
        Me.TG_Export_Stock = New SyriLix.Toggle
        Me.TG_Import_Stock = New SyriLix.Toggle
        Me.TG_Print_Payment_Voucher = New SyriLix.Toggle
        Me.TG_Skip_Price_Calculation = New SyriLix.Toggle
        Me.TG_Auto_RV = New SyriLix.Toggle
        Me.TG_Labor_Null = New SyriLix.Toggle
        Me.TG_Attendance_Management = New SyriLix.Toggle
        Me.Toggle9 = New SyriLix.Toggle
        Me.TG_Repair_Serial_Mandatory = New SyriLix.Toggle
        Me.TG_Repair_Service_Enabled = New SyriLix.Toggle
        Me.TG_Print_Receipt = New SyriLix.Toggle
        Me.TG_Export_CSV = New SyriLix.Toggle
        Me.TG_Fixed_Selling = New SyriLix.Toggle
        Me.TG_Fixed_Cost = New SyriLix.Toggle
        Me.TG_End_Day_SMS = New SyriLix.Toggle
        Me.TG_Print_Certificate = New SyriLix.Toggle
        Me.TG_Exsting_Barcode = New SyriLix.Toggle
        Me.TG_Client995 = New SyriLix.Toggle
        Me.TG_Exchange = New SyriLix.Toggle
        Me.TG_Email_Auto = New SyriLix.Toggle
        Me.TG_Auto_SMS = New SyriLix.Toggle
        Me.Toggle1 = New SyriLix.Toggle
        Me.TG_Migrated = New SyriLix.Toggle
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        Me.TG_Production_Module3 = New SyriLix.Toggle
        Me.Label209 = New System.Windows.Forms.Label
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Config_File.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.VELTENIX_CONFIG.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGrid
        '
        Me.DataGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGrid.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid.GridColor = System.Drawing.Color.White
        Me.DataGrid.Location = New System.Drawing.Point(27, 320)
        Me.DataGrid.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGrid.RowHeadersVisible = False
        Me.DataGrid.RowHeadersWidth = 51
        Me.DataGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGrid.Size = New System.Drawing.Size(802, 348)
        Me.DataGrid.TabIndex = 161
        '
        'T_Query
        '
        Me.T_Query.Location = New System.Drawing.Point(28, 23)
        Me.T_Query.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Query.Multiline = True
        Me.T_Query.Name = "T_Query"
        Me.T_Query.Size = New System.Drawing.Size(825, 180)
        Me.T_Query.TabIndex = 162
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(863, 23)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 54)
        Me.Button1.TabIndex = 163
        Me.Button1.Text = "Execute Query"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_From
        '
        Me.T_From.Location = New System.Drawing.Point(1148, 236)
        Me.T_From.Margin = New System.Windows.Forms.Padding(4)
        Me.T_From.Name = "T_From"
        Me.T_From.Size = New System.Drawing.Size(524, 22)
        Me.T_From.TabIndex = 164
        '
        'T_To
        '
        Me.T_To.Location = New System.Drawing.Point(1148, 305)
        Me.T_To.Margin = New System.Windows.Forms.Padding(4)
        Me.T_To.Name = "T_To"
        Me.T_To.Size = New System.Drawing.Size(524, 22)
        Me.T_To.TabIndex = 165
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1146, 265)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(264, 33)
        Me.Button2.TabIndex = 166
        Me.Button2.Text = "Encrypt Text"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1645, 684)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 90)
        Me.Button3.TabIndex = 167
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1418, 265)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(253, 33)
        Me.Button4.TabIndex = 168
        Me.Button4.Text = "Decrypt Text"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1103, 236)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 17)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "From"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1116, 305)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 17)
        Me.Label2.TabIndex = 170
        Me.Label2.Text = "To"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(1316, 507)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(133, 53)
        Me.Button6.TabIndex = 172
        Me.Button6.Text = "Get Code"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'T_Code
        '
        Me.T_Code.Location = New System.Drawing.Point(1316, 568)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.Size = New System.Drawing.Size(524, 22)
        Me.T_Code.TabIndex = 173
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(1466, 445)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(228, 49)
        Me.Button7.TabIndex = 174
        Me.Button7.Text = "test sms"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'T_Bulk_User
        '
        Me.T_Bulk_User.Location = New System.Drawing.Point(1593, 508)
        Me.T_Bulk_User.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Bulk_User.Name = "T_Bulk_User"
        Me.T_Bulk_User.Size = New System.Drawing.Size(269, 22)
        Me.T_Bulk_User.TabIndex = 175
        '
        'T_Bulk_Password
        '
        Me.T_Bulk_Password.Location = New System.Drawing.Point(1593, 536)
        Me.T_Bulk_Password.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Bulk_Password.Name = "T_Bulk_Password"
        Me.T_Bulk_Password.Size = New System.Drawing.Size(269, 22)
        Me.T_Bulk_Password.TabIndex = 176
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1457, 512)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 17)
        Me.Label3.TabIndex = 177
        Me.Label3.Text = "Bulk SMS User"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1448, 540)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 17)
        Me.Label4.TabIndex = 178
        Me.Label4.Text = "Bulk SMS Password"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(863, 95)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(86, 45)
        Me.Button8.TabIndex = 179
        Me.Button8.Text = "Dashbaord"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gray
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(1050, 524)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(86, 46)
        Me.Button9.TabIndex = 180
        Me.Button9.Text = "Catalog"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(1144, 550)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(279, 90)
        Me.Button10.TabIndex = 181
        Me.Button10.Text = "Print Inv Test"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(1212, 437)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(160, 62)
        Me.Button5.TabIndex = 182
        Me.Button5.Text = "Link Rappaport"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Shape, Me.low_size, Me.high_size, Me.color, Me.clarity, Me.caratprice, Me.datevalue})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.GridColor = System.Drawing.Color.White
        Me.DG.Location = New System.Drawing.Point(188, 212)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG.Size = New System.Drawing.Size(687, 348)
        Me.DG.TabIndex = 183
        '
        'Shape
        '
        Me.Shape.HeaderText = "Shape"
        Me.Shape.MinimumWidth = 6
        Me.Shape.Name = "Shape"
        Me.Shape.Width = 78
        '
        'low_size
        '
        Me.low_size.HeaderText = "low_size"
        Me.low_size.MinimumWidth = 6
        Me.low_size.Name = "low_size"
        Me.low_size.Width = 90
        '
        'high_size
        '
        Me.high_size.HeaderText = "high_size"
        Me.high_size.MinimumWidth = 6
        Me.high_size.Name = "high_size"
        Me.high_size.Width = 97
        '
        'color
        '
        Me.color.HeaderText = "color"
        Me.color.MinimumWidth = 6
        Me.color.Name = "color"
        Me.color.Width = 68
        '
        'clarity
        '
        Me.clarity.HeaderText = "clarity"
        Me.clarity.MinimumWidth = 6
        Me.clarity.Name = "clarity"
        Me.clarity.Width = 74
        '
        'caratprice
        '
        Me.caratprice.HeaderText = "caratprice"
        Me.caratprice.MinimumWidth = 6
        Me.caratprice.Name = "caratprice"
        '
        'datevalue
        '
        Me.datevalue.HeaderText = "datevalue"
        Me.datevalue.MinimumWidth = 6
        Me.datevalue.Name = "datevalue"
        Me.datevalue.Width = 99
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(1164, 320)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(160, 62)
        Me.Button11.TabIndex = 184
        Me.Button11.Text = "Link Rappaport Round"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(1034, 437)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 62)
        Me.Button12.TabIndex = 185
        Me.Button12.Text = "Link Rappaport Pear"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(1106, 382)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(125, 47)
        Me.Button13.TabIndex = 186
        Me.Button13.Text = "Send Test Email"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Gray
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(1402, 335)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(125, 47)
        Me.Button14.TabIndex = 187
        Me.Button14.Text = "Compress Images"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Gray
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(1269, 401)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(125, 47)
        Me.Button15.TabIndex = 188
        Me.Button15.Text = "Dev Express"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Gray
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(1402, 399)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(125, 47)
        Me.Button16.TabIndex = 190
        Me.Button16.Text = "Google Chart API"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'B_Print_Barcod
        '
        Me.B_Print_Barcod.BackColor = System.Drawing.Color.Gray
        Me.B_Print_Barcod.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcod.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcod.Location = New System.Drawing.Point(1435, 675)
        Me.B_Print_Barcod.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print_Barcod.Name = "B_Print_Barcod"
        Me.B_Print_Barcod.Size = New System.Drawing.Size(279, 90)
        Me.B_Print_Barcod.TabIndex = 192
        Me.B_Print_Barcod.Text = "Print Barcode From PRN"
        Me.B_Print_Barcod.UseVisualStyleBackColor = True
        '
        'B_Shopify
        '
        Me.B_Shopify.BackColor = System.Drawing.Color.Gray
        Me.B_Shopify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Shopify.ForeColor = System.Drawing.Color.White
        Me.B_Shopify.Location = New System.Drawing.Point(1568, 401)
        Me.B_Shopify.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Shopify.Name = "B_Shopify"
        Me.B_Shopify.Size = New System.Drawing.Size(125, 47)
        Me.B_Shopify.TabIndex = 193
        Me.B_Shopify.Text = "Shopify PUSH"
        Me.B_Shopify.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Gray
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Location = New System.Drawing.Point(1547, 31)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(125, 47)
        Me.Button17.TabIndex = 194
        Me.Button17.Text = "Shopify Retrieve"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gray
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Location = New System.Drawing.Point(1380, 31)
        Me.Button18.Margin = New System.Windows.Forms.Padding(4)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(125, 70)
        Me.Button18.TabIndex = 195
        Me.Button18.Text = "Shopify Retrieve Variants"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Gray
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(983, 56)
        Me.Button19.Margin = New System.Windows.Forms.Padding(4)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(125, 45)
        Me.Button19.TabIndex = 196
        Me.Button19.Text = "Test Print"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'B_Create_PRN_File
        '
        Me.B_Create_PRN_File.BackColor = System.Drawing.Color.Gray
        Me.B_Create_PRN_File.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_PRN_File.ForeColor = System.Drawing.Color.White
        Me.B_Create_PRN_File.Location = New System.Drawing.Point(1202, 684)
        Me.B_Create_PRN_File.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Create_PRN_File.Name = "B_Create_PRN_File"
        Me.B_Create_PRN_File.Size = New System.Drawing.Size(192, 90)
        Me.B_Create_PRN_File.TabIndex = 197
        Me.B_Create_PRN_File.Text = "Create PRN File"
        Me.B_Create_PRN_File.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1059, 109)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(293, 144)
        Me.PictureBox1.TabIndex = 191
        Me.PictureBox1.TabStop = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Gray
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.Location = New System.Drawing.Point(596, 684)
        Me.Button20.Margin = New System.Windows.Forms.Padding(4)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(279, 90)
        Me.Button20.TabIndex = 198
        Me.Button20.Text = "Print Barcode From PRN From FUNCTION"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Gray
        Me.Button21.ForeColor = System.Drawing.Color.Black
        Me.Button21.Location = New System.Drawing.Point(60, 684)
        Me.Button21.Margin = New System.Windows.Forms.Padding(4)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(359, 27)
        Me.Button21.TabIndex = 199
        Me.Button21.Text = "By Jordan"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Gray
        Me.Button22.ForeColor = System.Drawing.Color.White
        Me.Button22.Location = New System.Drawing.Point(1380, 121)
        Me.Button22.Margin = New System.Windows.Forms.Padding(4)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(125, 45)
        Me.Button22.TabIndex = 200
        Me.Button22.Text = "Remove Last HOTFIX"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Gray
        Me.Button23.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button23.FlatAppearance.BorderSize = 0
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.Location = New System.Drawing.Point(898, 148)
        Me.Button23.Margin = New System.Windows.Forms.Padding(4)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(147, 91)
        Me.Button23.TabIndex = 201
        Me.Button23.Text = "Migrate Images from Local to DB"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Gray
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(1119, 56)
        Me.Button24.Margin = New System.Windows.Forms.Padding(4)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(125, 45)
        Me.Button24.TabIndex = 202
        Me.Button24.Text = "qb connect"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1524, 155)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 17)
        Me.Label5.TabIndex = 206
        Me.Label5.Text = "Database Version"
        '
        'T_Database_Version
        '
        Me.T_Database_Version.Location = New System.Drawing.Point(1676, 152)
        Me.T_Database_Version.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Database_Version.Name = "T_Database_Version"
        Me.T_Database_Version.Size = New System.Drawing.Size(264, 22)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
