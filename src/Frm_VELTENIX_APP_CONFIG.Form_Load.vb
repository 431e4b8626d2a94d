' Populates the configuration screen when it opens, copying each setting held on Frm_Main into a
' matching text box or toggle and then listing the active warehouses from the database. Control
' runs in one pass: the language switch, layout and hover texts, a fresh connection from the first
' appSettings entry, plain text copies, the "1"-to-checked toggle mapping, and finally the
' warehouse query that feeds CB_Return_Default_Warehouse. Whatever Frm_Main holds at that moment
' is what appears, so its settings have to be read before this form opens. The fields con, sql,
' cmd and adp are assigned here rather than declared here, so later code in the class that uses
' them sees the connection and command built by this load.
Partial Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the settings screen from the values held on Frm_Main and lists the active warehouses.
    ''' It only reads those settings and changes none of them, and the database is touched only by
    ''' the warehouse query at the end.
    ''' </summary>
    Private Sub Frm_VELTENIX_APP_CONFIG_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The language is switched before layout and hover texts are applied, so both run against
        ' controls that already carry the chosen language.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' A new connection is made on every load and is used only for the warehouse query further
        ' down.
        con = New SqlClient.SqlConnection
        ' AppSettings.Get(0) takes the first appSettings entry by position, not by key. The
        ' connection string must stay the first entry in the config file, or a different setting
        ' is used as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Text boxes get the stored values as they are, and nothing is checked or converted here.
        ' An empty or missing setting shows as an empty box.
        T_Row_Template_Height.Text = Frm_Main.Row_Template_Height
        ' Server and Instance are only displayed here. The connection built above takes its string
        ' from the config file and reads neither these boxes nor these settings.
        T_Server.Text = Frm_Main.Server
        T_Instance.Text = Frm_Main.Instance
        T_Supplier_Image_Directory.Text = Frm_Main.Supplier_Image_Directory
        T_Sender_ID.Text = Frm_Main.Sender_ID
        T_User_Name.Text = Frm_Main.User_Name
        ' The stored password is copied into the box unchanged. Any masking on screen comes from
        ' the box's own properties, not from this code.
        T_Password.Text = Frm_Main.Password
        T_Main_Image.Text = Frm_Main.Main_Image
        ' Width and height are copied as text, so a stored 250 shows as the characters 250, and a
        ' non-numeric value shows exactly as stored.
        T_Main_Image_Width.Text = Frm_Main.Main_Image_Width
        T_Main_Image_Height.Text = Frm_Main.Main_Image_Height
        ' Setting and control names start to differ here. Business_Name fills T_Name, and on the
        ' next line Send_SMS_Sales_Template fills T_SMS_Sales.
        T_Name.Text = Frm_Main.Business_Name
        T_SMS_Sales.Text = Frm_Main.Send_SMS_Sales_Template
        T_Crystal_Reports.Text = Frm_Main.Crystal_Report_Directory
        ' Barcode_Label_Return fills T_Return, and T_Return is written again later in this method
        ' from the same setting. That later write is the value that stands, so changing the source
        ' on this line alone does not change what the box shows.
        T_Return.Text = Frm_Main.Barcode_Label_Return
        T_Default_Warehouse.Text = Frm_Main.Default_Warehouse
        ' Migration_Inventory_ID fills T_Update_Migrated_Inventory_ID, so a search by the setting
        ' name will not find this box.
        T_Update_Migrated_Inventory_ID.Text = Frm_Main.Migration_Inventory_ID
        T_Barcode_Print_From.Text = Frm_Main.Barcode_Print_From
        T_Print_External_Location.Text = Frm_Main.Print_External_Location
        T_Default_Sales_Source.Text = Frm_Main.Default_Sales_Source

        ' The X and Y axis values go with the main image width and height above. All four are
        ' copied as text with no range check, so a negative or blank entry appears as stored.
        T_Main_Image_X_Axis.Text = Frm_Main.Main_Image_X_Axis
        T_Main_Image_Y_Axis.Text = Frm_Main.Main_Image_Y_Axis
        T_Service_Management_Module_Name.Text = Frm_Main.Service_Management_Module_Name
        T_Default_Client_Country.Text = Frm_Main.Default_Client_Country
        T_SMS_Body_Production_Order.Text = Frm_Main.SMS_Body_Production_Order
        T_Google_Drive.Text = Frm_Main.Google_Drive
        ' Config_MDF, Config_LDF and, three lines down, Config_Source fill T_MDF, T_LDF and
        ' T_Source. The Config_ prefix on the setting is dropped in the control name.
        T_MDF.Text = Frm_Main.Config_MDF
        T_LDF.Text = Frm_Main.Config_LDF
        T_USB_Drive.Text = Frm_Main.USB_Drive
        T_Source.Text = Frm_Main.Config_Source

        ' The Diamond PO tag settings are split between these text boxes and toggles further down.
        ' Diamond_PO_Gold_Tag_Display is text, while Diamond_PO_Gold_Tag_Prefix_Display is a
        ' "1"-flag toggle.
        T_Diamond_PO_Gold_Tag_Display.Text = Frm_Main.Diamond_PO_Gold_Tag_Display
        T_Diamond_PO_Stones_Tag_Display.Text = Frm_Main.Diamond_PO_Stones_Tag_Display
        T_Diamond_PO_Stones_Tag_Prefix.Text = Frm_Main.Diamond_PO_Stones_Tag_Prefix

        ' The setting is spelled Diamond_PO_CT_Tag_Prefix and the control
        ' T_Diamond_PO_Ct_Tag_Prefix. Visual Basic ignores case, so both resolve as written.
        T_Diamond_PO_Ct_Tag_Prefix.Text = Frm_Main.Diamond_PO_CT_Tag_Prefix

        ' These barcode label settings map one-to-one onto boxes with the same suffix.
        ' Barcode_Label_Return and Barcode_Label_Repairs are filled elsewhere in this method.
        T_Barcode_Label.Text = Frm_Main.Barcode_Label
        T_Barcode_Label_Stone.Text = Frm_Main.Barcode_Label_Stone
        T_Barcode_Label_Diamond.Text = Frm_Main.Barcode_Label_Diamond
        T_Barcode_Label_Diamond2.Text = Frm_Main.Barcode_Label_Diamond2
        T_Barcode_Label_Production.Text = Frm_Main.Barcode_Label_Production
        ' The directory settings from here through Stock_Directory are shown as stored. Nothing
        ' here checks that a path exists or ends with a separator.
        T_Production_Order_Directory.Text = Frm_Main.Production_Order_Directory
        T_Repair_Order_Directory.Text = Frm_Main.Repair_Order_Directory
        T_PO_Directory.Text = Frm_Main.PO_Directory
        T_Stones_Directory.Text = Frm_Main.Stones_Directory
        T_Monture_Directory.Text = Frm_Main.Monture_Directory
        T_Stock_Directory.Text = Frm_Main.Stock_Directory

        ' Every toggle below follows the same rule: only the exact string "1" turns it on, and any
        ' other value, including "0", empty or "True", leaves it off. The Else branch sets False
        ' explicitly, so the toggle shows the stored state whatever its designer default is.
        If Frm_Main.Quotation = "1" Then
            TG_Quotation.Checked = True
        Else
            TG_Quotation.Checked = False
        End If

        If Frm_Main.Skip_Bill = "1" Then
            TG_Skip_Bill.Checked = True
        Else
            TG_Skip_Bill.Checked = False
        End If

        ' Download_Images_Grouped_By_Category is set from its own setting, separately from
        ' Auto_Download_Images. This method does not clear one toggle when the other is off.
        If Frm_Main.Auto_Download_Images = "1" Then
            TG_Auto_Download_Images.Checked = True
        Else
            TG_Auto_Download_Images.Checked = False
        End If

        If Frm_Main.Download_Images_Grouped_By_Category = "1" Then
            TG_Download_Images_Grouped_By_Category.Checked = True
        Else
            TG_Download_Images_Grouped_By_Category.Checked = False
        End If
        If Frm_Main.Return_Item_Print_Stock_Barcode = "1" Then
            TG_Return_Item_Print_Stock_Barcode.Checked = True
        Else
            TG_Return_Item_Print_Stock_Barcode.Checked = False
        End If

        If Frm_Main.Silver_Balance = "1" Then
            TG_Silver_Balance.Checked = True
        Else
            TG_Silver_Balance.Checked = False
        End If

        If Frm_Main.Services_Extended_Screen = "1" Then
            TG_Services_Extended_Screen.Checked = True
        Else
            TG_Services_Extended_Screen.Checked = False
        End If

        If Frm_Main.Diamond_PO_Stones_Tag_Show_Specs = "1" Then
            TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = True
        Else
            TG_Diamond_PO_Stones_Tag_Show_Specs.Checked = False
        End If

        If Frm_Main.Diamond_PO_Stones_Tag_Show_Stones = "1" Then
            TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = True
        Else
            TG_Diamond_PO_Stones_Tag_Show_Stones.Checked = False
        End If
        If Frm_Main.Diamond_PO_Stones_Tag_Show_Prefix = "1" Then
            TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = True
        Else
            TG_Diamond_PO_Stones_Tag_Show_Prefix.Checked = False
        End If


        If Frm_Main.Print_Double_Invoice = "1" Then
            TG_Print_Double_Invoice.Checked = True
        Else
            TG_Print_Double_Invoice.Checked = False
        End If

        If Frm_Main.Diamond_PO_Gold_Tag_Prefix_Display = "1" Then
            ' This control is written with a lowercase prefix. Visual Basic names are
            ' case-insensitive, so it still binds to the declared control.
            tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = True
        Else
            tg_Diamond_PO_Gold_Tag_Prefix_Display.Checked = False
        End If

        If Frm_Main.Print_Invoice_A4 = "1" Then
            TG_Print_Invoice_A4.Checked = True
        Else
            TG_Print_Invoice_A4.Checked = False
        End If

        If Frm_Main.Print_Invoice = "1" Then
            TG_Print_Invoice.Checked = True
        Else
            TG_Print_Invoice.Checked = False
        End If

        If Frm_Main.Client_Vouchers_Extra_Copy = "1" Then
            ' Setting and control names differ here: Client_Vouchers_Extra_Copy drives
            ' TG_Client_Voucher_Extra_Copy.
            TG_Client_Voucher_Extra_Copy.Checked = True
        Else
            TG_Client_Voucher_Extra_Copy.Checked = False
        End If

        If Frm_Main.Load_Grid_After_Inventory_Maintenance = "1" Then
            TG_Load_Grid_After_Inventory_Maintenance.Checked = True
        Else
            TG_Load_Grid_After_Inventory_Maintenance.Checked = False
        End If

        If Frm_Main.Certificate_No_Layout = "1" Then
            TG_Certificate_No_Layout.Checked = True
        Else
            TG_Certificate_No_Layout.Checked = False
        End If

        ' Sales_Clients_Supplier drives TG_Sales_Client_Supplier, which drops the plural.
        If Frm_Main.Sales_Clients_Supplier = "1" Then
            TG_Sales_Client_Supplier.Checked = True
        Else
            TG_Sales_Client_Supplier.Checked = False
        End If

        If Frm_Main.Supplier_Default_Currency = "1" Then
            TG_Supplier_Default_Currency.Checked = True
        Else
            TG_Supplier_Default_Currency.Checked = False
        End If
        If Frm_Main.Print_External = "1" Then
            TG_Print_External.Checked = True
        Else
            TG_Print_External.Checked = False
        End If
        If Frm_Main.Allow_Zero_Gold_Prduction = "1" Then
            TG_Allow_Zero_Gold_Prduction.Checked = True
        Else
            TG_Allow_Zero_Gold_Prduction.Checked = False
        End If

        If Frm_Main.Quote_Management = "1" Then
            TG_Quote_Management.Checked = True
        Else
            TG_Quote_Management.Checked = False
        End If
        If Frm_Main.PO_Cost_To_Supplier = "1" Then
            TG_PO_Cost_To_Supplier.Checked = True
        Else
            TG_PO_Cost_To_Supplier.Checked = False
        End If


        If Frm_Main.Bill_Repairs = "1" Then
            TG_Bill_Repairs.Checked = True
        Else
            TG_Bill_Repairs.Checked = False
        End If

        If Frm_Main.Invoice_Contain_Multiple_Warehouses = "1" Then
            ' The setting Invoice_Contain_Multiple_Warehouses drives the control spelled
            ' TG_Inv_Contain_Multiple_Wwarehouses.
            TG_Inv_Contain_Multiple_Wwarehouses.Checked = True
        Else
            TG_Inv_Contain_Multiple_Wwarehouses.Checked = False
        End If

        If Frm_Main.Inventory_Warehouses = "1" Then
            TG_Inventory_Warehouses.Checked = True
        Else
            TG_Inventory_Warehouses.Checked = False
        End If

        If Frm_Main.Daily_Summary_Transactions = "1" Then
            TG_Daily_Summary_Transactions.Checked = True
        Else
            TG_Daily_Summary_Transactions.Checked = False
        End If

        If Frm_Main.Inventory_Validation = "1" Then
            TG_Inventory_Validation.Checked = True
        Else
            TG_Inventory_Validation.Checked = False
        End If

        If Frm_Main.Future_Payments_Reminder = "1" Then
            TG_Future_Payments_Reminder.Checked = True
        Else
            TG_Future_Payments_Reminder.Checked = False
        End If

        If Frm_Main.Payroll_Module = "1" Then
            TG_Payroll_Module.Checked = True
        Else
            TG_Payroll_Module.Checked = False
        End If

        ' Service_Module drives TG_Services_Module, where only the control name is plural.
        If Frm_Main.Service_Module = "1" Then
            TG_Services_Module.Checked = True
        Else
            TG_Services_Module.Checked = False
        End If

        ' Repair_Tag_Print_Automatic drives TG_Repair_Print_Tag_Automatic, in which Print and Tag
        ' change places.
        If Frm_Main.Repair_Tag_Print_Automatic = "1" Then
            TG_Repair_Print_Tag_Automatic.Checked = True
        Else
            TG_Repair_Print_Tag_Automatic.Checked = False
        End If

        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            TG_Inventory_PO_Secondary_Currency.Checked = True
        Else
            TG_Inventory_PO_Secondary_Currency.Checked = False
        End If

        If Frm_Main.Retrieve_Rappaport_Price_Automatically = "1" Then
            TG_Retrieve_Rappaport_Price_Automatically.Checked = True
        Else
            TG_Retrieve_Rappaport_Price_Automatically.Checked = False
        End If

        If Frm_Main.RV_PV_Approval = "1" Then
            TG_RV_PV_Approval.Checked = True
        Else
            TG_RV_PV_Approval.Checked = False
        End If

        If Frm_Main.Override_Exchange_Rate = "1" Then
            TG_Override_Exchange_Rate.Checked = True
        Else
            TG_Override_Exchange_Rate.Checked = False
        End If

        ' Repairs_Automatic_Supp_Gold_Calc drives TG_Repair_Auto_Supp_Gold_Calc.
        If Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "1" Then
            TG_Repair_Auto_Supp_Gold_Calc.Checked = True
        Else
            TG_Repair_Auto_Supp_Gold_Calc.Checked = False
        End If


        If Frm_Main.Production_Multiple_QTY_Handling = "1" Then
            TG_Production_Multiple_Qty_Handling.Checked = True
        Else
            TG_Production_Multiple_Qty_Handling.Checked = False
        End If

        If Frm_Main.Secondary_Currency_Feature = "1" Then
            TG_Secondary_Currency_Feature.Checked = True
        Else
            TG_Secondary_Currency_Feature.Checked = False
        End If

        If Frm_Main.Split_Charges = "1" Then
            TG_Split_Charges.Checked = True
        Else
            TG_Split_Charges.Checked = False
        End If

        If Frm_Main.Inventory_Add_Deduct_Maintenance = "1" Then
            TG_Inventory_Add_Deduct_Maintenance.Checked = True
        Else
            TG_Inventory_Add_Deduct_Maintenance.Checked = False
        End If

        If Frm_Main.Repair_SMS_Automatic = "1" Then
            TG_Repair_SMS_Automatic.Checked = True
        Else
            TG_Repair_SMS_Automatic.Checked = False
        End If

        If Frm_Main.Diamonds_Inventory_Filter_By_Ounce = "1" Then
            TG_Diamonds_Inventory_Filter_By_Ounce.Checked = True
        Else
            TG_Diamonds_Inventory_Filter_By_Ounce.Checked = False
        End If

        If Frm_Main.Sales_VAT_Calculations = "1" Then
            TG_Sales_VAT_Calculations.Checked = True
        Else
            TG_Sales_VAT_Calculations.Checked = False
        End If

        If Frm_Main.Single_Product = "1" Then
            TG_Single_Product.Checked = True
        Else
            TG_Single_Product.Checked = False
        End If

        ' Text settings resume here after the first block of toggles. Each line reads only its own
        ' setting, so the blocks do not depend on one another's values.
        T_PC_Drive.Text = Frm_Main.PC_Drive
        T_Gem_Shapes.Text = Frm_Main.Gem_Shapes
        ' Rappaport_User_Name and Rappaport_Password fill controls spelled T_Rappaprt_User_Name
        ' and T_Rappaprt_Password. Search for that spelling when tracing them.
        T_Rappaprt_User_Name.Text = Frm_Main.Rappaport_User_Name
        T_Rappaprt_Password.Text = Frm_Main.Rappaport_Password
        ' SMTP_PORT is copied as text, so a port such as 25 appears as the characters 25, and
        ' nothing here confirms the value is a number.
        T_SMTP_Port.Text = Frm_Main.SMTP_PORT
        T_SMTP_Server.Text = Frm_Main.SMTP_SERVER
        ' Email_User and Email_Password are copied unchanged, like the other credentials on this
        ' screen.
        T_Email_User.Text = Frm_Main.Email_User
        T_Email_Password.Text = Frm_Main.Email_Password
        T_Invoice_Directory.Text = Frm_Main.Invoice_Directory
        T_Sales_Order_Inventory_Default.Text = Frm_Main.Sales_Order_Inventory_Default
        T_Secondary_Currency_Label.Text = Frm_Main.Secondary_Currency_Label
        T_Main_Currency_Label.Text = Frm_Main.Main_Currency_Label
        T_Application_Location.Text = Frm_Main.Application_Location
        T_Currency_Control.Text = Frm_Main.Currency_Control
        T_VAT_Type.Text = Frm_Main.VAT_Type
        T_Images_Location.Text = Frm_Main.Images_Location
        T_Barcode_Label_Repairs.Text = Frm_Main.Barcode_Label_Repairs
        ' Diamond_PO_Other1 to Diamond_PO_Other7 fill the boxes with the same number. An eighth
        ' slot would need both a setting on Frm_Main and its own line here.
        T_Diamond_PO_Other1.Text = Frm_Main.Diamond_PO_Other1
        T_Diamond_PO_Other2.Text = Frm_Main.Diamond_PO_Other2
        T_Diamond_PO_Other3.Text = Frm_Main.Diamond_PO_Other3
        T_Diamond_PO_Other4.Text = Frm_Main.Diamond_PO_Other4
        T_Diamond_PO_Other5.Text = Frm_Main.Diamond_PO_Other5
        T_Diamond_PO_Other6.Text = Frm_Main.Diamond_PO_Other6
        T_Diamond_PO_Other7.Text = Frm_Main.Diamond_PO_Other7
        ' Config_Main_Gold_Fund_Type fills T_Main_Gold_Fund_Type, again dropping the Config_
        ' prefix.
        T_Main_Gold_Fund_Type.Text = Frm_Main.Config_Main_Gold_Fund_Type
        T_Barcode_Print_Mode.Text = Frm_Main.Barcode_Print_Mode
        ' Send_SMS_Auto drives TG_Auto_SMS. A search by setting name will not find this control.
        If Frm_Main.Send_SMS_Auto = "1" Then
            TG_Auto_SMS.Checked = True
        Else
            TG_Auto_SMS.Checked = False
        End If
        ' Export_CSV is mapped to TG_Export_CSV here and again near the end of the module toggles.
        ' Both read the same setting, and the later assignment is the one that stands.
        If Frm_Main.Export_CSV = "1" Then
            TG_Export_CSV.Checked = True
        Else
            TG_Export_CSV.Checked = False
        End If
        ' Send_Email_Auto drives TG_Email_Auto.
        If Frm_Main.Send_Email_Auto = "1" Then
            TG_Email_Auto.Checked = True
        Else
            TG_Email_Auto.Checked = False
        End If
        If Frm_Main.Barcode_Exchange = "1" Then
            ' Barcode_Exchange drives TG_Exchange.
            TG_Exchange.Checked = True
        Else
            TG_Exchange.Checked = False
        End If
        If Frm_Main.Client995 = "1" Then
            TG_Client995.Checked = True
        Else
            TG_Client995.Checked = False
        End If
        If Frm_Main.Existing_Barcode_Button = "1" Then
            ' Existing_Barcode_Button drives TG_Exsting_Barcode, spelled as the control is
            ' declared.
            TG_Exsting_Barcode.Checked = True
        Else
            TG_Exsting_Barcode.Checked = False
        End If
        If Frm_Main.Print_Certificate = "1" Then
            TG_Print_Certificate.Checked = True
        Else
            TG_Print_Certificate.Checked = False
        End If
        If Frm_Main.End_Day_SMS = "1" Then
            TG_End_Day_SMS.Checked = True
        Else
            TG_End_Day_SMS.Checked = False
        End If
        ' Print_Receipt_Voucher drives TG_Print_Receipt.
        If Frm_Main.Print_Receipt_Voucher = "1" Then
            TG_Print_Receipt.Checked = True
        Else
            TG_Print_Receipt.Checked = False
        End If
        ' Repair_Service_Enabled and Repair_Serial_Mandatory are each set from their own setting,
        ' so the serial toggle can show as on while the service toggle is off.
        If Frm_Main.Repair_Service_Enabled = "1" Then
            TG_Repair_Service_Enabled.Checked = True
        Else
            TG_Repair_Service_Enabled.Checked = False
        End If

        If Frm_Main.Repair_Serial_Mandatory = "1" Then
            TG_Repair_Serial_Mandatory.Checked = True
        Else
            TG_Repair_Serial_Mandatory.Checked = False
        End If

        If Frm_Main.Finger_Print_Aaccess = "1" Then
            ' Toggle9 is the control for the Finger_Print_Aaccess setting. Its name does not show
            ' this, so keep the pairing in mind when moving toggles.
            Toggle9.Checked = True
        Else
            Toggle9.Checked = False
        End If

        If Frm_Main.Attendance_Management = "1" Then
            TG_Attendance_Management.Checked = True
        Else
            TG_Attendance_Management.Checked = False
        End If

        If Frm_Main.Gold_PO_Labor_Selling_Null = "1" Then
            ' Gold_PO_Labor_Selling_Null drives TG_Labor_Null.
            TG_Labor_Null.Checked = True
        Else
            TG_Labor_Null.Checked = False
        End If

        If Frm_Main.Sales_Order_RV_Automatic = "1" Then
            ' Sales_Order_RV_Automatic drives TG_Auto_RV.
            TG_Auto_RV.Checked = True
        Else
            TG_Auto_RV.Checked = False
        End If

        If Frm_Main.Skip_Price_Calculation = "1" Then
            TG_Skip_Price_Calculation.Checked = True
        Else
            TG_Skip_Price_Calculation.Checked = False
        End If

        If Frm_Main.Print_Payment_Voucher = "1" Then
            TG_Print_Payment_Voucher.Checked = True
        Else
            TG_Print_Payment_Voucher.Checked = False
        End If

        If Frm_Main.Print_Old_Tags = "1" Then
            TG_Print_Old_Tags.Checked = True
        Else
            TG_Print_Old_Tags.Checked = False
        End If

        If Frm_Main.Client_PV = "1" Then
            TG_Client_PV.Checked = True
        Else
            TG_Client_PV.Checked = False
        End If

        ' Set_Discount_Sales_Enabled drives TG_Discount_Sales_Enabled, without the Set_ prefix.
        If Frm_Main.Set_Discount_Sales_Enabled = "1" Then
            TG_Discount_Sales_Enabled.Checked = True
        Else
            TG_Discount_Sales_Enabled.Checked = False
        End If

        ' Order_Return_Lookup_Keep_Visible drives TG_Order_Return_Lookup_Visible, and the next
        ' pair maps Print_All_Items_In_The_Grid to TG_Print_All_Data_In_The_Grid.
        If Frm_Main.Order_Return_Lookup_Keep_Visible = "1" Then
            TG_Order_Return_Lookup_Visible.Checked = True
        Else
            TG_Order_Return_Lookup_Visible.Checked = False
        End If
        If Frm_Main.Print_All_Items_In_The_Grid = "1" Then
            TG_Print_All_Data_In_The_Grid.Checked = True
        Else
            TG_Print_All_Data_In_The_Grid.Checked = False
        End If

        ' Sales_Order_Automatic_Add drives TG_Sales_Order_Auto_Add.
        If Frm_Main.Sales_Order_Automatic_Add = "1" Then
            TG_Sales_Order_Auto_Add.Checked = True
        Else
            TG_Sales_Order_Auto_Add.Checked = False
        End If

        If Frm_Main.Simplify_Cash_RV_PV_Screens = "1" Then
            TG_Simplify_Cash_RV_PV_Screens.Checked = True
        Else
            TG_Simplify_Cash_RV_PV_Screens.Checked = False
        End If

        T_Return.Text = Frm_Main.Barcode_Label_Return

        ' Polish_Image_Directory fills T_Polish_Image. The gold purchase labor multiplier and
        ' additional amount fill T_Mult and T_Add as text, so 1.5 shows as the characters 1.5.
        T_Polish_Image.Text = Frm_Main.Polish_Image_Directory
        T_Polish_Label.Text = Frm_Main.Polish_Label
        T_Mult.Text = Frm_Main.Gold_Purchase_Labor_Multiplier
        T_Add.Text = Frm_Main.Gold_Purchase_Labor_Additional
        ' Fixed_Cost_Default and Fixed_Selling_Default drive TG_Fixed_Cost and TG_Fixed_Selling,
        ' which drop the _Default suffix.
        If Frm_Main.Fixed_Cost_Default = "1" Then
            TG_Fixed_Cost.Checked = True
        Else
            TG_Fixed_Cost.Checked = False
        End If
        If Frm_Main.Fixed_Selling_Default = "1" Then
            TG_Fixed_Selling.Checked = True
        Else
            TG_Fixed_Selling.Checked = False
        End If

        ' Conf_Margin_Profit fills T_Margin_Profit, and Default_Cost_Price_Stone fills
        ' T_Cost_Stones.
        T_Margin_Profit.Text = Frm_Main.Conf_Margin_Profit
        T_Cost_Stones.Text = Frm_Main.Default_Cost_Price_Stone
        T_Default_Stock_Type_PO_Gold.Text = Frm_Main.Default_Stock_Type_PO_Gold
        T_Exchange_Days.Text = Frm_Main.Exchange_Days
        ' The three default S_ID settings fill T_Prod_S_ID, T_Repair_S_ID and T_Settings_S_ID. The
        ' setting Setting_Order_Default_S_ID is singular, while its box is T_Settings_S_ID.
        T_Prod_S_ID.Text = Frm_Main.Production_Order_Default_S_ID
        T_Repair_S_ID.Text = Frm_Main.Repair_Order_Default_S_ID
        T_Settings_S_ID.Text = Frm_Main.Setting_Order_Default_S_ID
        ' Repair_Order_Highlight_Repairs_Days fills T_Highlight.
        T_Highlight.Text = Frm_Main.Repair_Order_Highlight_Repairs_Days
        T_Tenant.Text = Frm_Main.Tenant
        T_Other_Stock_Cost_Label.Text = Frm_Main.Other_Stock_Cost_Label
        T_Repair_Receipt_Copies.Text = Frm_Main.Repair_Receipt_Copies
        T_Invoice_Layout.Text = Frm_Main.Invoice_Layout
        T_Screen_Resolution.Text = Frm_Main.Screen_Resolution
        T_Default_Main_Screen.Text = Frm_Main.Default_Main_Screen
        ' Inventory_Report_Print_Template fills T_Inv_Report_Print_Template.
        T_Inv_Report_Print_Template.Text = Frm_Main.Inventory_Report_Print_Template
        ' Sync_Directory, Client_Image_Directory, Manufacturing_Order_Directory and Single_Tag are
        ' written here and again further down from the same settings. The later lines hold the
        ' values that stand.
        T_Sync_Directory.Text = Frm_Main.Sync_Directory
        T_Client_Image_Directory.Text = Frm_Main.Client_Image_Directory
        T_Manufacturing_Directory.Text = Frm_Main.Manufacturing_Order_Directory
        T_Single_Tag.Text = Frm_Main.Single_Tag

        ' The module toggles from here on follow the same "1" rule.
        If Frm_Main.Consignment = "1" Then
            TG_Consignment.Checked = True
        Else
            TG_Consignment.Checked = False
        End If
        If Frm_Main.Repairs = "1" Then
            TG_Repairs.Checked = True
        Else
            TG_Repairs.Checked = False
        End If
        ' Production_Module, Polish_Module and Settings_Module drive TG_Production, TG_Polish and
        ' TG_Settings, which drop the _Module suffix.
        If Frm_Main.Production_Module = "1" Then
            TG_Production.Checked = True
        Else
            TG_Production.Checked = False
        End If
        If Frm_Main.Gold_Purchase = "1" Then
            TG_Gold_Purchase.Checked = True
        Else
            TG_Gold_Purchase.Checked = False
        End If
        If Frm_Main.Polish_Module = "1" Then
            TG_Polish.Checked = True
        Else
            TG_Polish.Checked = False
        End If
        If Frm_Main.Settings_Module = "1" Then
            TG_Settings.Checked = True
        Else
            TG_Settings.Checked = False
        End If
        If Frm_Main.Special_Order = "1" Then
            TG_Special_Order.Checked = True
        Else
            TG_Special_Order.Checked = False
        End If
        If Frm_Main.Dashboard = "1" Then
            TG_Dashboard.Checked = True
        Else
            TG_Dashboard.Checked = False
        End If
        ' WholeSale_Transactions drives TG_Wholesale.
        If Frm_Main.WholeSale_Transactions = "1" Then
            TG_Wholesale.Checked = True
        Else
            TG_Wholesale.Checked = False
        End If

        If Frm_Main.Gold_Purchase_Sales = "1" Then
            ' Toggle13 is the control for the Gold_Purchase_Sales setting.
            Toggle13.Checked = True
        Else
            Toggle13.Checked = False
        End If

        ' Manufacturing_Model drives TG_Manufacturing.
        If Frm_Main.Manufacturing_Model = "1" Then
            TG_Manufacturing.Checked = True
        Else
            TG_Manufacturing.Checked = False
        End If

        If Frm_Main.Migrated = "1" Then
            TG_Migrated.Checked = True
        Else
            TG_Migrated.Checked = False
        End If
        ' Import_Warehouse_Stock_From_Cloud drives TG_Import_Stock, and the next pair maps
        ' Export_Warehouse_Stock_To_Cloud to TG_Export_Stock.
        If Frm_Main.Import_Warehouse_Stock_From_Cloud = "1" Then
            TG_Import_Stock.Checked = True
        Else
            TG_Import_Stock.Checked = False
        End If
        If Frm_Main.Export_Warehouse_Stock_To_Cloud = "1" Then
            TG_Export_Stock.Checked = True
        Else
            TG_Export_Stock.Checked = False
        End If
        If Frm_Main.Export_CSV = "1" Then
            TG_Export_CSV.Checked = True
        Else
            TG_Export_CSV.Checked = False
        End If

        ' Source_DB_Name and Target_DB_Name are only shown. The connection used for the warehouse
        ' query below does not read them.
        T_Source_DB.Text = Frm_Main.Source_DB_Name
        T_Target_DB.Text = Frm_Main.Target_DB_Name

        T_Prefix_Gold.Text = Frm_Main.Prefix_Gold
        T_Prefix_Diamond.Text = Frm_Main.Prefix_Diamond
        T_Prefix_Production.Text = Frm_Main.Prefix_Production

        ' SMS names and bodies share numbers: T_SMS1_Name and T_SMS1 take the settings numbered 1,
        ' and so on up to 3.
        T_SMS1_Name.Text = Frm_Main.SMS1_Name
        T_SMS2_Name.Text = Frm_Main.SMS2_Name
        T_SMS3_Name.Text = Frm_Main.SMS3_Name

        T_SMS1.Text = Frm_Main.SMS1
        T_SMS2.Text = Frm_Main.SMS2
        T_SMS3.Text = Frm_Main.SMS3

        ' Polish_SMS_Body fills T_Polish_SMS, and two lines down Client_Report_SMS_Template fills
        ' T_Client_Report.
        T_Polish_SMS.Text = Frm_Main.Polish_SMS_Body
        T_Settings_SMS.Text = Frm_Main.Settings_SMS_Body
        T_Client_Report.Text = Frm_Main.Client_Report_SMS_Template
        ' T_Export_CSV is a text box filled from Export_CSV_Directory, while TG_Export_CSV is the
        ' toggle filled from Export_CSV. The two controls share a suffix but not a setting.
        T_Export_CSV.Text = Frm_Main.Export_CSV_Directory
        T_User_Directory.Text = Frm_Main.User_Directory
        T_Special_Order_Directory.Text = Frm_Main.Special_Order_Directory
        T_Settings_Image_Directory.Text = Frm_Main.Settings_Image_Directory
        T_Sync_Directory.Text = Frm_Main.Sync_Directory
        T_Client_Image_Directory.Text = Frm_Main.Client_Image_Directory
        T_Manufacturing_Directory.Text = Frm_Main.Manufacturing_Order_Directory
        T_Single_Tag.Text = Frm_Main.Single_Tag

        T_Menu_Ready_Made_Gold_Label.Text = Frm_Main.Menu_Ready_Made_Gold_Label
        T_Menu_Ready_Made_Gold_Predefined.Text = Frm_Main.Menu_Ready_Made_Gold_Predefined
        T_Menu_Ready_Made_Diamond.Text = Frm_Main.Menu_Ready_Made_Diamond

        ' Other1 to Other4 fill the boxes with matching numbers.
        T_Other1.Text = Frm_Main.Other1
        T_Other2.Text = Frm_Main.Other2
        T_Other3.Text = Frm_Main.Other3
        T_Other4.Text = Frm_Main.Other4

        ' The list is cleared first, so it holds only the rows from this query even if the load
        ' runs again on the same form instance.
        CB_Return_Default_Warehouse.Items.Clear()
        ' Only warehouses whose Delete_Flag is '0' are listed, sorted by name in ascending order.
        ' A warehouse with any other flag value does not appear, even if it is the stored return
        ' default.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        ' The command is bound to con while the connection is still closed. It is opened inside
        ' the Try below.
        cmd = New SqlClient.SqlCommand(sql, con)
        ' The adapter keeps cmd as its SelectCommand, so adp.SelectCommand below is this same
        ' object, and the timeout set on cmd applies to it.
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The timeout is 360 seconds, six minutes, instead of the SqlClient default of 30 seconds.
        ' It is set before the adapter runs the command.
        cmd.CommandTimeout = 360
        ' A new table is made on each load, so rows from an earlier load never carry over.
        Dim dt_warehouse As New DataTable
        ' The connection is opened before the adapter runs and closed right after the fill.
        ' Nothing else in this method uses it.
        Try
            ' If Open throws, for example because the first appSettings entry is not a valid
            ' connection string or the server cannot be reached, Finally closes the connection and
            ' the error leaves this method. The warehouse list, the return default and the four
            ' website toggles at the end are then never set.
            con.Open()
            ' The returned value is not kept. The rows listed come only from the Fill on the next
            ' line.
            adp.SelectCommand.ExecuteNonQuery()
            ' The DataTable gets one column, Warehouse, and one row per active warehouse.
            adp.Fill(dt_warehouse)
        Finally
            ' Close runs whether the fill succeeded or threw. Closing a SqlConnection that never
            ' opened does not throw, so the original error is the one that propagates.
            con.Close()
        End Try
        Dim Warehouse_Index As Integer
        Try
            Warehouse_Index = 0
            ' This loop tests its exit only after the first pass, so a query that returns no rows
            ' throws when Rows(0) is read. The empty Catch absorbs that throw, and the list then
            ' stays empty.
            Do
                ' ItemArray(0) is the Warehouse column. ToString turns a database NULL into an
                ' empty entry, not an error.
                CB_Return_Default_Warehouse.Items.Add(dt_warehouse.Rows(Warehouse_Index).ItemArray(0).ToString)
                ' Worked case: with three rows, the loop adds rows 0, 1 and 2, the index reaches
                ' 3, which equals Rows.Count, and the loop ends.
                Warehouse_Index += 1
            Loop Until Warehouse_Index = dt_warehouse.Rows.Count
        Catch ex As Exception

        End Try
        ' This is set only after the list is filled. A stored name that exactly matches an entry
        ' then selects that entry, and a name that matches none stays as plain text or is not
        ' shown, depending on the combo box style.
        CB_Return_Default_Warehouse.Text = Frm_Main.Return_Default_Warehouse

        ' The four toggles from here to the end are set only when the warehouse query did not
        ' throw out of the method. A setting added below this point shares that condition.
        If Frm_Main.Sync_Website_Qty = "1" Then
            TG_Sync_Website_Qty.Checked = True
        Else
            TG_Sync_Website_Qty.Checked = False
        End If
        If Frm_Main.Sync_Website_Price = "1" Then
            TG_Sync_Website_Price.Checked = True
        Else
            TG_Sync_Website_Price.Checked = False
        End If
        If Frm_Main.Online_Order_Notification = "1" Then
            TG_Online_Order_Notification.Checked = True
        Else
            TG_Online_Order_Notification.Checked = False
        End If
        If Frm_Main.RFID_Sales_Connector = "1" Then
            TG_RFID_Sales_Connector.Checked = True
        Else
            TG_RFID_Sales_Connector.Checked = False
        End If

    End Sub

End Class
