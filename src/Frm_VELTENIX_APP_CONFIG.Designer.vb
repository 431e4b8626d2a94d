Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.T_Default_Warehouse = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.T_Instance = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.T_Server = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.T_SMS_Sales = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Main_Image_Height = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Main_Image_Width = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Main_Image = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Password = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_User_Name = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Sender_ID = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.T_SMS_Body_Production_Order = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.B_SMS_Body_Production_Order = New System.Windows.Forms.Button()
        Me.B_Default_Warehouse = New System.Windows.Forms.Button()
        Me.B_Instance = New System.Windows.Forms.Button()
        Me.B_Server = New System.Windows.Forms.Button()
        Me.B_SMS_Sales = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.B_Main_Image = New System.Windows.Forms.Button()
        Me.B_Password = New System.Windows.Forms.Button()
        Me.B_User_Name = New System.Windows.Forms.Button()
        Me.B_Sender_ID = New System.Windows.Forms.Button()
        Me.B_Polish_Label = New System.Windows.Forms.Button()
        Me.T_Polish_Label = New System.Windows.Forms.TextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Add = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.B_Mult = New System.Windows.Forms.Button()
        Me.T_Mult = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.B_Polish_Image_Directory = New System.Windows.Forms.Button()
        Me.T_Polish_Image = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.B_Update_Return = New System.Windows.Forms.Button()
        Me.T_Return = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.T_Crystal_Reports = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.B_Other_Stock_Cost_Price = New System.Windows.Forms.Button()
        Me.T_Other_Stock_Cost_Label = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.B_Exchange_Days = New System.Windows.Forms.Button()
        Me.T_Exchange_Days = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.B_Stock_Type = New System.Windows.Forms.Button()
        Me.T_Default_Stock_Type_PO_Gold = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.B_Cost_Stones = New System.Windows.Forms.Button()
        Me.T_Cost_Stones = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.B_Settings_S_ID = New System.Windows.Forms.Button()
        Me.T_Settings_S_ID = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.B_Tenant = New System.Windows.Forms.Button()
        Me.T_Tenant = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.B_Highlight = New System.Windows.Forms.Button()
        Me.T_Highlight = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.B_Repair_S_ID = New System.Windows.Forms.Button()
        Me.T_Repair_S_ID = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.B_Prod_S_ID = New System.Windows.Forms.Button()
        Me.T_Prod_S_ID = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.B_Margin_Profit = New System.Windows.Forms.Button()
        Me.T_Margin_Profit = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.B_SMTP_Port = New System.Windows.Forms.Button()
        Me.T_SMTP_Port = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.B_SMTP_Server = New System.Windows.Forms.Button()
        Me.T_SMTP_Server = New System.Windows.Forms.TextBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.B_Rappaprt_Password = New System.Windows.Forms.Button()
        Me.T_Rappaprt_Password = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.B_Rappaprt_User_Name = New System.Windows.Forms.Button()
        Me.T_Rappaprt_User_Name = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.B_Gem_Shapes = New System.Windows.Forms.Button()
        Me.T_Gem_Shapes = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.B_Stock_Directory = New System.Windows.Forms.Button()
        Me.T_Stock_Directory = New System.Windows.Forms.TextBox()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.B_Monture_Directory = New System.Windows.Forms.Button()
        Me.T_Monture_Directory = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.B_Stones_Directory = New System.Windows.Forms.Button()
        Me.T_Stones_Directory = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.B_PO_Directory = New System.Windows.Forms.Button()
        Me.T_PO_Directory = New System.Windows.Forms.TextBox()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.B_Production_Order_Directory = New System.Windows.Forms.Button()
        Me.T_Production_Order_Directory = New System.Windows.Forms.TextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label_Production = New System.Windows.Forms.Button()
        Me.T_Barcode_Label_Production = New System.Windows.Forms.TextBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label_Diamond2 = New System.Windows.Forms.Button()
        Me.T_Barcode_Label_Diamond2 = New System.Windows.Forms.TextBox()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label_Diamond = New System.Windows.Forms.Button()
        Me.T_Barcode_Label_Diamond = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label_Stone = New System.Windows.Forms.Button()
        Me.T_Barcode_Label_Stone = New System.Windows.Forms.TextBox()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label = New System.Windows.Forms.Button()
        Me.T_Barcode_Label = New System.Windows.Forms.TextBox()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.B_Single_Tag = New System.Windows.Forms.Button()
        Me.T_Single_Tag = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.B_Manufacturing_Directory = New System.Windows.Forms.Button()
        Me.T_Manufacturing_Directory = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.T_Client_Image_Directory = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.B_Sync_Directory = New System.Windows.Forms.Button()
        Me.T_Sync_Directory = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.B_Settings_Image_Directory = New System.Windows.Forms.Button()
        Me.T_Settings_Image_Directory = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.B_Special_Order = New System.Windows.Forms.Button()
        Me.T_Special_Order_Directory = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.B_User_Directory = New System.Windows.Forms.Button()
        Me.T_User_Directory = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.B_ExportCSV = New System.Windows.Forms.Button()
        Me.T_Export_CSV = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TG_Silver_Balance = New SyriLix.Toggle()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TG_Services_Module = New SyriLix.Toggle()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.TG_Quotation = New SyriLix.Toggle()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.TG_Manufacturing = New SyriLix.Toggle()
        Me.T = New System.Windows.Forms.Label()
        Me.Toggle13 = New SyriLix.Toggle()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TG_Wholesale = New SyriLix.Toggle()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.TG_Dashboard = New SyriLix.Toggle()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.TG_Special_Order = New SyriLix.Toggle()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TG_Settings = New SyriLix.Toggle()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TG_Polish = New SyriLix.Toggle()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TG_Consignment = New SyriLix.Toggle()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TG_Gold_Purchase = New SyriLix.Toggle()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TG_Production = New SyriLix.Toggle()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TG_Repairs = New SyriLix.Toggle()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.T_Inv_Report_Print_Template = New System.Windows.Forms.TextBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.T_Default_Main_Screen = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.B_Screen_Resolution = New System.Windows.Forms.Button()
        Me.T_Screen_Resolution = New System.Windows.Forms.TextBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.B_Invoice_Layout = New System.Windows.Forms.Button()
        Me.T_Invoice_Layout = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.B_Repair_Receipt_Copies = New System.Windows.Forms.Button()
        Me.T_Repair_Receipt_Copies = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.B_VAT_Type = New System.Windows.Forms.Button()
        Me.T_VAT_Type = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.B_Currency_Control = New System.Windows.Forms.Button()
        Me.T_Currency_Control = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.B_Main_Currency_Label = New System.Windows.Forms.Button()
        Me.T_Main_Currency_Label = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.B_Secondary_Currency_Label = New System.Windows.Forms.Button()
        Me.T_Secondary_Currency_Label = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.B_Service_Management_Module_Name = New System.Windows.Forms.Button()
        Me.T_Service_Management_Module_Name = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.B_Application_Location = New System.Windows.Forms.Button()
        Me.T_Application_Location = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.B_Sales_Order_Inventory_Default = New System.Windows.Forms.Button()
        Me.T_Sales_Order_Inventory_Default = New System.Windows.Forms.TextBox()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.B_Supplier_Image_Directory = New System.Windows.Forms.Button()
        Me.T_Supplier_Image_Directory = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.B_Invoice_Directory = New System.Windows.Forms.Button()
        Me.T_Invoice_Directory = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.B_Email_Password = New System.Windows.Forms.Button()
        Me.T_Email_Password = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.B_Email_User = New System.Windows.Forms.Button()
        Me.T_Email_User = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.B_Google_Drive = New System.Windows.Forms.Button()
        Me.T_Google_Drive = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.B_MDF = New System.Windows.Forms.Button()
        Me.T_MDF = New System.Windows.Forms.TextBox()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.B_LDF = New System.Windows.Forms.Button()
        Me.T_LDF = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.B_USB_Drive = New System.Windows.Forms.Button()
        Me.T_USB_Drive = New System.Windows.Forms.TextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.B_Source = New System.Windows.Forms.Button()
        Me.T_Source = New System.Windows.Forms.TextBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.B_Default_Client_Country = New System.Windows.Forms.Button()
        Me.T_Default_Client_Country = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.B_Update_Migrated_Inventory_ID = New System.Windows.Forms.Button()
        Me.T_Update_Migrated_Inventory_ID = New System.Windows.Forms.TextBox()
        Me.B_Target_DB = New System.Windows.Forms.Button()
        Me.T_Target_DB = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.B_Source_DB = New System.Windows.Forms.Button()
        Me.T_Source_DB = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.B_SMS3_Name = New System.Windows.Forms.Button()
        Me.T_SMS3_Name = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.B_SMS2_Name = New System.Windows.Forms.Button()
        Me.T_SMS2_Name = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.B_SMS1_Name = New System.Windows.Forms.Button()
        Me.T_SMS1_Name = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.B_Repair_Order_Directory = New System.Windows.Forms.Button()
        Me.T_Repair_Order_Directory = New System.Windows.Forms.TextBox()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Ct_Tag_Prefix = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Ct_Tag_Prefix = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Stones_Tag_Prefix = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Stones_Tag_Prefix = New System.Windows.Forms.TextBox()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Stones_Tag_Display = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Stones_Tag_Display = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Gold_Tag_Display = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Gold_Tag_Display = New System.Windows.Forms.TextBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other7 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other7 = New System.Windows.Forms.TextBox()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other6 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other6 = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other5 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other5 = New System.Windows.Forms.TextBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other4 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other4 = New System.Windows.Forms.TextBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other3 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other3 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other2 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other2 = New System.Windows.Forms.TextBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.B_Diamond_PO_Other1 = New System.Windows.Forms.Button()
        Me.T_Diamond_PO_Other1 = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.B_PC_Drive = New System.Windows.Forms.Button()
        Me.T_PC_Drive = New System.Windows.Forms.TextBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.B_Main_Image_Y_Axis = New System.Windows.Forms.Button()
        Me.T_Main_Image_Y_Axis = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.B_Main_Image_X_Axis = New System.Windows.Forms.Button()
        Me.T_Main_Image_X_Axis = New System.Windows.Forms.TextBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.B_Default_Sales_Source = New System.Windows.Forms.Button()
        Me.T_Default_Sales_Source = New System.Windows.Forms.TextBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.B_Print_External_Location = New System.Windows.Forms.Button()
        Me.T_Print_External_Location = New System.Windows.Forms.TextBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.B_Barcode_Print_From = New System.Windows.Forms.Button()
        Me.T_Barcode_Print_From = New System.Windows.Forms.TextBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.B_Barcode_Print_Mode = New System.Windows.Forms.Button()
        Me.T_Barcode_Print_Mode = New System.Windows.Forms.TextBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.B_Main_Gold_Fund_Type = New System.Windows.Forms.Button()
        Me.T_Main_Gold_Fund_Type = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.B_Barcode_Label_Repairs = New System.Windows.Forms.Button()
        Me.T_Barcode_Label_Repairs = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.B_Images_Location = New System.Windows.Forms.Button()
        Me.T_Images_Location = New System.Windows.Forms.TextBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.B_Client_Report = New System.Windows.Forms.Button()
        Me.T_Client_Report = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.B_Settings_SMS = New System.Windows.Forms.Button()
        Me.T_Settings_SMS = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.B_Polsih_SMS = New System.Windows.Forms.Button()
        Me.T_Polish_SMS = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.B_SMS3 = New System.Windows.Forms.Button()
        Me.T_SMS3 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.B_SMS2 = New System.Windows.Forms.Button()
        Me.T_SMS2 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.B_SMS1 = New System.Windows.Forms.Button()
        Me.T_SMS1 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.B_Prefix_Production = New System.Windows.Forms.Button()
        Me.T_Prefix_Production = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.B_Prefix_Diamond = New System.Windows.Forms.Button()
        Me.T_Prefix_Diamond = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.B_Prefix_Gold = New System.Windows.Forms.Button()
        Me.T_Prefix_Gold = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TG_Sales_VAT_Calculations = New SyriLix.Toggle()
        Me.TG_Secondary_Currency_Feature = New SyriLix.Toggle()
        Me.TG_Fixed_Cost = New SyriLix.Toggle()
        Me.TG_Fixed_Selling = New SyriLix.Toggle()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TG_Export_CSV = New SyriLix.Toggle()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TG_Diamond_PO_Stones_Tag_Show_Prefix = New SyriLix.Toggle()
        Me.tg_Diamond_PO_Gold_Tag_Prefix_Display = New SyriLix.Toggle()
        Me.TG_Diamond_PO_Stones_Tag_Show_Stones = New SyriLix.Toggle()
        Me.TG_Diamond_PO_Stones_Tag_Show_Specs = New SyriLix.Toggle()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.B_Row_Template_Height = New System.Windows.Forms.Button()
        Me.T_Row_Template_Height = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Search = New System.Windows.Forms.TextBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Menu_Ready_Made_Gold_Label = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Menu_Ready_Made_Gold_Predefined = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.T_Menu_Ready_Made_Diamond = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TG_Auto_Download_Images = New SyriLix.Toggle()
        Me.TG_Print_Double_Invoice = New SyriLix.Toggle()
        Me.TG_Print_External = New SyriLix.Toggle()
        Me.TG_Inventory_PO_Secondary_Currency = New SyriLix.Toggle()
        Me.TG_Repair_Print_Tag_Automatic = New SyriLix.Toggle()
        Me.TG_Production_Multiple_Qty_Handling = New SyriLix.Toggle()
        Me.TG_Repair_Auto_Supp_Gold_Calc = New SyriLix.Toggle()
        Me.TG_Load_Grid_After_Inventory_Maintenance = New SyriLix.Toggle()
        Me.TG_Inv_Contain_Multiple_Wwarehouses = New SyriLix.Toggle()
        Me.TG_Bill_Repairs = New SyriLix.Toggle()
        Me.TG_Export_Stock = New SyriLix.Toggle()
        Me.TG_Import_Stock = New SyriLix.Toggle()
        Me.TG_Migrated = New SyriLix.Toggle()
        Me.TG_Split_Charges = New SyriLix.Toggle()
        Me.TG_Retrieve_Rappaport_Price_Automatically = New SyriLix.Toggle()
        Me.TG_PO_Cost_To_Supplier = New SyriLix.Toggle()
        Me.TG_Print_Invoice_A4 = New SyriLix.Toggle()
        Me.TG_Print_Invoice = New SyriLix.Toggle()
        Me.TG_Skip_Bill = New SyriLix.Toggle()
        Me.TG_Print_All_Data_In_The_Grid = New SyriLix.Toggle()
        Me.TG_Print_Payment_Voucher = New SyriLix.Toggle()
        Me.TG_Print_Receipt = New SyriLix.Toggle()
        Me.TG_Print_Certificate = New SyriLix.Toggle()
        Me.TG_Exchange = New SyriLix.Toggle()
        Me.TG_Allow_Zero_Gold_Prduction = New SyriLix.Toggle()
        Me.TG_Quote_Management = New SyriLix.Toggle()
        Me.TG_Inventory_Warehouses = New SyriLix.Toggle()
        Me.TG_Daily_Summary_Transactions = New SyriLix.Toggle()
        Me.TG_Inventory_Validation = New SyriLix.Toggle()
        Me.TG_RV_PV_Approval = New SyriLix.Toggle()
        Me.TG_Diamonds_Inventory_Filter_By_Ounce = New SyriLix.Toggle()
        Me.TG_Supplier_Default_Currency = New SyriLix.Toggle()
        Me.TG_Single_Product = New SyriLix.Toggle()
        Me.TG_Inventory_Add_Deduct_Maintenance = New SyriLix.Toggle()
        Me.TG_Repair_SMS_Automatic = New SyriLix.Toggle()
        Me.TG_Client_Voucher_Extra_Copy = New SyriLix.Toggle()
        Me.TG_Certificate_No_Layout = New SyriLix.Toggle()
        Me.TG_Override_Exchange_Rate = New SyriLix.Toggle()
        Me.TG_Payroll_Module = New SyriLix.Toggle()
        Me.TG_Sales_Client_Supplier = New SyriLix.Toggle()
        Me.TG_Future_Payments_Reminder = New SyriLix.Toggle()
        Me.TG_Simplify_Cash_RV_PV_Screens = New SyriLix.Toggle()
        Me.TG_Sales_Order_Auto_Add = New SyriLix.Toggle()
        Me.TG_Order_Return_Lookup_Visible = New SyriLix.Toggle()
        Me.TG_Discount_Sales_Enabled = New SyriLix.Toggle()
        Me.TG_Client_PV = New SyriLix.Toggle()
        Me.TG_Print_Old_Tags = New SyriLix.Toggle()
        Me.TG_Skip_Price_Calculation = New SyriLix.Toggle()
        Me.TG_Auto_RV = New SyriLix.Toggle()
        Me.TG_Labor_Null = New SyriLix.Toggle()
        Me.TG_Attendance_Management = New SyriLix.Toggle()
        Me.Toggle9 = New SyriLix.Toggle()
        Me.TG_Repair_Serial_Mandatory = New SyriLix.Toggle()
        Me.TG_Repair_Service_Enabled = New SyriLix.Toggle()
        Me.TG_End_Day_SMS = New SyriLix.Toggle()
        Me.TG_Exsting_Barcode = New SyriLix.Toggle()
        Me.TG_Client995 = New SyriLix.Toggle()
        Me.TG_Email_Auto = New SyriLix.Toggle()
        Me.TG_Auto_SMS = New SyriLix.Toggle()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TG_Download_Images_Grouped_By_Category = New SyriLix.Toggle()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.CB_Return_Default_Warehouse = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TG_Return_Item_Print_Stock_Barcode = New SyriLix.Toggle()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TG_Sync_Website_Qty = New SyriLix.Toggle()
        Me.T_Other1 = New System.Windows.Forms.TextBox()
        Me.B_Other1 = New System.Windows.Forms.Button()
        Me.T_Other2 = New System.Windows.Forms.TextBox()
        Me.B_Other2 = New System.Windows.Forms.Button()
        Me.T_Other3 = New System.Windows.Forms.TextBox()
        Me.B_Other3 = New System.Windows.Forms.Button()
        Me.T_Other4 = New System.Windows.Forms.TextBox()
        Me.B_Other4 = New System.Windows.Forms.Button()
        Me.L_Online_Order_Notification = New System.Windows.Forms.Label()
        Me.TG_Online_Order_Notification = New SyriLix.Toggle()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TG_RFID_Sales_Connector = New SyriLix.Toggle()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TG_Sync_Website_Price = New SyriLix.Toggle()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TG_Services_Extended_Screen = New SyriLix.Toggle()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Default_Warehouse
        '
        Me.T_Default_Warehouse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Default_Warehouse.Location = New System.Drawing.Point(135, 113)
        Me.T_Default_Warehouse.Name = "T_Default_Warehouse"
        Me.T_Default_Warehouse.Size = New System.Drawing.Size(120, 20)
        Me.T_Default_Warehouse.TabIndex = 18967
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(14, 114)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(118, 17)
        Me.Label80.TabIndex = 18966
        Me.Label80.Text = "Default Warehouse"
        '
        'T_Instance
        '
        Me.T_Instance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Instance.Location = New System.Drawing.Point(86, 80)
        Me.T_Instance.Name = "T_Instance"
        Me.T_Instance.Size = New System.Drawing.Size(169, 20)
        Me.T_Instance.TabIndex = 18964
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(14, 81)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(55, 17)
        Me.Label78.TabIndex = 18963
        Me.Label78.Text = "Instance"
        '
        'T_Server
        '
        Me.T_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Server.Location = New System.Drawing.Point(86, 45)
        Me.T_Server.Name = "T_Server"
        Me.T_Server.Size = New System.Drawing.Size(169, 20)
        Me.T_Server.TabIndex = 18961
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(14, 46)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(45, 17)
        Me.Label77.TabIndex = 18960
        Me.Label77.Text = "Server"
        '
        'T_SMS_Sales
        '
        Me.T_SMS_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Sales.Location = New System.Drawing.Point(160, 451)
        Me.T_SMS_Sales.Name = "T_SMS_Sales"
        Me.T_SMS_Sales.Size = New System.Drawing.Size(95, 20)
        Me.T_SMS_Sales.TabIndex = 18958
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(12, 452)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(158, 17)
        Me.Label37.TabIndex = 18957
        Me.Label37.Text = "Send SMS Sales Template"
        '
        'T_Name
        '
        Me.T_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name.Location = New System.Drawing.Point(86, 414)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(169, 20)
        Me.T_Name.TabIndex = 18955
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(14, 414)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(43, 17)
        Me.Label21.TabIndex = 18954
        Me.Label21.Text = "Name"
        '
        'T_Main_Image_Height
        '
        Me.T_Main_Image_Height.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_Height.Location = New System.Drawing.Point(142, 365)
        Me.T_Main_Image_Height.Name = "T_Main_Image_Height"
        Me.T_Main_Image_Height.Size = New System.Drawing.Size(113, 20)
        Me.T_Main_Image_Height.TabIndex = 18952
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(14, 366)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 17)
        Me.Label20.TabIndex = 18951
        Me.Label20.Text = "Main Image Height"
        '
        'T_Main_Image_Width
        '
        Me.T_Main_Image_Width.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image_Width.Location = New System.Drawing.Point(142, 321)
        Me.T_Main_Image_Width.Name = "T_Main_Image_Width"
        Me.T_Main_Image_Width.Size = New System.Drawing.Size(113, 20)
        Me.T_Main_Image_Width.TabIndex = 18949
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(14, 322)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(115, 17)
        Me.Label19.TabIndex = 18948
        Me.Label19.Text = "Main Image Width"
        '
        'T_Main_Image
        '
        Me.T_Main_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Main_Image.Location = New System.Drawing.Point(86, 277)
        Me.T_Main_Image.Name = "T_Main_Image"
        Me.T_Main_Image.Size = New System.Drawing.Size(169, 20)
        Me.T_Main_Image.TabIndex = 18946
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(14, 279)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 18945
        Me.Label18.Text = "Main Image"
        '
        'T_Password
        '
        Me.T_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Password.Location = New System.Drawing.Point(86, 232)
        Me.T_Password.Name = "T_Password"
        Me.T_Password.Size = New System.Drawing.Size(169, 20)
        Me.T_Password.TabIndex = 18943
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 17)
        Me.Label17.TabIndex = 18942
        Me.Label17.Text = "Password"
        '
        'T_User_Name
        '
        Me.T_User_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_User_Name.Location = New System.Drawing.Point(86, 189)
        Me.T_User_Name.Name = "T_User_Name"
        Me.T_User_Name.Size = New System.Drawing.Size(169, 20)
        Me.T_User_Name.TabIndex = 18940
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(14, 189)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 17)
        Me.Label16.TabIndex = 18939
        Me.Label16.Text = "User Name"
        '
        'T_Sender_ID
        '
        Me.T_Sender_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Sender_ID.Location = New System.Drawing.Point(86, 146)
        Me.T_Sender_ID.Name = "T_Sender_ID"
        Me.T_Sender_ID.Size = New System.Drawing.Size(169, 20)
        Me.T_Sender_ID.TabIndex = 18937
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(14, 146)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 17)
        Me.Label22.TabIndex = 18936
        Me.Label22.Text = "Sender ID"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(14, 1419)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(184, 17)
        Me.Label193.TabIndex = 19312
        Me.Label193.Text = "TG_Allow_Zero_Gold_Prduction"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(14, 1391)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(126, 17)
        Me.Label192.TabIndex = 19310
        Me.Label192.Text = "Quote_Management"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(14, 1363)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(137, 17)
        Me.Label191.TabIndex = 19308
        Me.Label191.Text = "Inventory_Warehouses"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(14, 1332)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(172, 17)
        Me.Label190.TabIndex = 19306
        Me.Label190.Text = "Daily_Summary_Transactions"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(14, 1298)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(123, 17)
        Me.Label189.TabIndex = 19304
        Me.Label189.Text = "Inventory_Validation"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(14, 1270)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(102, 17)
        Me.Label188.TabIndex = 19302
        Me.Label188.Text = "RV_PV_Approval"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(14, 1242)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(212, 17)
        Me.Label187.TabIndex = 19300
        Me.Label187.Text = "Diamond_Inventory_Filter_By_Ounce"
        '
        'T_SMS_Body_Production_Order
        '
        Me.T_SMS_Body_Production_Order.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SMS_Body_Production_Order.Location = New System.Drawing.Point(88, 663)
        Me.T_SMS_Body_Production_Order.Multiline = True
        Me.T_SMS_Body_Production_Order.Name = "T_SMS_Body_Production_Order"
        Me.T_SMS_Body_Production_Order.Size = New System.Drawing.Size(152, 56)
        Me.T_SMS_Body_Production_Order.TabIndex = 19298
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(5, 641)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(176, 17)
        Me.Label186.TabIndex = 19297
        Me.Label186.Text = "SMS_Body_Production_Order"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(9, 1212)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(158, 17)
        Me.Label139.TabIndex = 19290
        Me.Label139.Text = "Supplier_Default_Currency"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(9, 1188)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(93, 17)
        Me.Label138.TabIndex = 19288
        Me.Label138.Text = "Single_Product"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(11, 1160)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(215, 17)
        Me.Label135.TabIndex = 19286
        Me.Label135.Text = "Inventory_Add_Deduct_Maintenance"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(14, 1524)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(140, 17)
        Me.Label134.TabIndex = 19284
        Me.Label134.Text = "Repair_SMS_Automatic"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(14, 1498)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(161, 17)
        Me.Label126.TabIndex = 19282
        Me.Label126.Text = "Client_Voucher_Extra_Copy"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(14, 1139)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(130, 17)
        Me.Label124.TabIndex = 19280
        Me.Label124.Text = "Certificate No Layout"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(14, 1105)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(150, 17)
        Me.Label123.TabIndex = 19278
        Me.Label123.Text = "Override_Exchange_Rate"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(14, 1476)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(97, 17)
        Me.Label116.TabIndex = 19276
        Me.Label116.Text = "Payroll_Module"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(14, 1450)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(128, 17)
        Me.Label115.TabIndex = 19274
        Me.Label115.Text = "Sales_Client_Supplier"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(14, 1072)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(165, 17)
        Me.Label114.TabIndex = 19272
        Me.Label114.Text = "Future_Payments_Reminder"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(14, 660)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(173, 17)
        Me.Label107.TabIndex = 19270
        Me.Label107.Text = "Simplify Cash RV PV Screens"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(15, 563)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(136, 17)
        Me.Label71.TabIndex = 19268
        Me.Label71.Text = "Sales Order Auto Add"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(11, 724)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(174, 17)
        Me.Label98.TabIndex = 19266
        Me.Label98.Text = "Order Return Lookup Visible"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(15, 977)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(165, 17)
        Me.Label95.TabIndex = 19264
        Me.Label95.Text = "Set Discount Sales Enabled"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(14, 1038)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(59, 17)
        Me.Label92.TabIndex = 19262
        Me.Label92.Text = "Client PV"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(14, 1005)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(90, 17)
        Me.Label88.TabIndex = 19260
        Me.Label88.Text = "Print Old Tags"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(14, 941)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(131, 17)
        Me.Label76.TabIndex = 19258
        Me.Label76.Text = "Skip Price Calculation"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(14, 908)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(153, 17)
        Me.Label64.TabIndex = 19256
        Me.Label64.Text = "Sales Oder RV automatic"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(14, 873)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(167, 17)
        Me.Label62.TabIndex = 19254
        Me.Label62.Text = "Bulk Item Labor Selling Null"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(14, 840)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(154, 17)
        Me.Label56.TabIndex = 19252
        Me.Label56.Text = "Attendance Management"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(14, 812)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(117, 17)
        Me.Label55.TabIndex = 19250
        Me.Label55.Text = "Finger Print Access"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(14, 784)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 17)
        Me.Label54.TabIndex = 19248
        Me.Label54.Text = "Repair Serial Mandatory"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(14, 752)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(142, 17)
        Me.Label53.TabIndex = 19246
        Me.Label53.Text = "Repair Service Enabled"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(14, 692)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 17)
        Me.Label43.TabIndex = 19244
        Me.Label43.Text = "End Day SMS"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(14, 629)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(108, 17)
        Me.Label41.TabIndex = 19242
        Me.Label41.Text = "Existing Barcode "
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(14, 595)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 17)
        Me.Label36.TabIndex = 19240
        Me.Label36.Text = "Client 995"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(14, 526)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(103, 17)
        Me.Label29.TabIndex = 19238
        Me.Label29.Text = "Send Email Auto"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(14, 487)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(98, 17)
        Me.Label28.TabIndex = 19236
        Me.Label28.Text = "Send SMS Auto"
        '
        'B_SMS_Body_Production_Order
        '
        Me.B_SMS_Body_Production_Order.BackColor = System.Drawing.Color.Gray
        Me.B_SMS_Body_Production_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS_Body_Production_Order.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS_Body_Production_Order.FlatAppearance.BorderSize = 0
        Me.B_SMS_Body_Production_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS_Body_Production_Order.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS_Body_Production_Order.ForeColor = System.Drawing.Color.White
        Me.B_SMS_Body_Production_Order.Location = New System.Drawing.Point(255, 657)
        Me.B_SMS_Body_Production_Order.Name = "B_SMS_Body_Production_Order"
        Me.B_SMS_Body_Production_Order.Size = New System.Drawing.Size(67, 28)
        Me.B_SMS_Body_Production_Order.TabIndex = 19299
        Me.B_SMS_Body_Production_Order.Text = "UPDATE"
        Me.B_SMS_Body_Production_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS_Body_Production_Order.UseCompatibleTextRendering = True
        Me.B_SMS_Body_Production_Order.UseVisualStyleBackColor = True
        '
        'B_Default_Warehouse
        '
        Me.B_Default_Warehouse.BackColor = System.Drawing.Color.Gray
        Me.B_Default_Warehouse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Default_Warehouse.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Default_Warehouse.FlatAppearance.BorderSize = 0
        Me.B_Default_Warehouse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Default_Warehouse.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Default_Warehouse.ForeColor = System.Drawing.Color.White
        Me.B_Default_Warehouse.Location = New System.Drawing.Point(268, 109)
        Me.B_Default_Warehouse.Name = "B_Default_Warehouse"
        Me.B_Default_Warehouse.Size = New System.Drawing.Size(68, 28)
        Me.B_Default_Warehouse.TabIndex = 18968
        Me.B_Default_Warehouse.Text = "UPDATE"
        Me.B_Default_Warehouse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Default_Warehouse.UseCompatibleTextRendering = True
        Me.B_Default_Warehouse.UseVisualStyleBackColor = True
        '
        'B_Instance
        '
        Me.B_Instance.BackColor = System.Drawing.Color.Gray
        Me.B_Instance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Instance.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Instance.FlatAppearance.BorderSize = 0
        Me.B_Instance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Instance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Instance.ForeColor = System.Drawing.Color.White
        Me.B_Instance.Location = New System.Drawing.Point(268, 76)
        Me.B_Instance.Name = "B_Instance"
        Me.B_Instance.Size = New System.Drawing.Size(68, 28)
        Me.B_Instance.TabIndex = 18965
        Me.B_Instance.Text = "UPDATE"
        Me.B_Instance.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Instance.UseCompatibleTextRendering = True
        Me.B_Instance.UseVisualStyleBackColor = True
        '
        'B_Server
        '
        Me.B_Server.BackColor = System.Drawing.Color.Gray
        Me.B_Server.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Server.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Server.FlatAppearance.BorderSize = 0
        Me.B_Server.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Server.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_Server.ForeColor = System.Drawing.Color.White
        Me.B_Server.Location = New System.Drawing.Point(268, 41)
        Me.B_Server.Name = "B_Server"
        Me.B_Server.Size = New System.Drawing.Size(68, 28)
        Me.B_Server.TabIndex = 18962
        Me.B_Server.Text = "UPDATE"
        Me.B_Server.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Server.UseCompatibleTextRendering = True
        Me.B_Server.UseVisualStyleBackColor = True
        '
        'B_SMS_Sales
        '
        Me.B_SMS_Sales.BackColor = System.Drawing.Color.Gray
        Me.B_SMS_Sales.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_SMS_Sales.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_SMS_Sales.FlatAppearance.BorderSize = 0
        Me.B_SMS_Sales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_SMS_Sales.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.B_SMS_Sales.ForeColor = System.Drawing.Color.White
        Me.B_SMS_Sales.Location = New System.Drawing.Point(268, 447)
        Me.B_SMS_Sales.Name = "B_SMS_Sales"
        Me.B_SMS_Sales.Size = New System.Drawing.Size(68, 28)
        Me.B_SMS_Sales.TabIndex = 18959
        Me.B_SMS_Sales.Text = "UPDATE"
        Me.B_SMS_Sales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_SMS_Sales.UseCompatibleTextRendering = True
        Me.B_SMS_Sales.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Gray
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
        Call Me.InitializeComponentPart6()
    End Sub
End Class
