' Copies shop-wide settings into shared members of Frm_Main, then loads this workstation's report
' layouts into ds_CrystalReports. The method first resets a subset of settings to fixed text
' defaults. It then reads the first row of VELTENIX_CONFIG and overwrites most settings with their
' trimmed column text. Only the karat purities, the main fund purity and the barcode stone
' ordering fall back to a value when the column is empty. Both queries go through the shared sql,
' cmd, adp and con members, so they run strictly one after the other and each leaves con closed. A
' failure while reading the settings shows a message and asks the form to close, but the layout
' query still runs, and a failure there reaches the caller.
Imports System.Data.SqlClient
Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Loads the shop-wide options into the shared settings, then loads this workstation's report
    ''' layouts. Defaults come first so that every value listed below has a value even when the
    ''' configuration read fails.
    ''' </summary>
    Public Sub Load_VELTENIX_Config()
        'Prepare global variables for components
        Dynamic_Warehouse = "0"
        ' Dynamic_Warehouse, set just above, is not among the columns read below, so this method
        ' always leaves it at "0". Most flags here use the text "0" or "1". A later read replaces
        ' them with whatever text the column holds, so a column holding something like "True" is
        ' passed on unchanged.
        Simplified_Inventory_View = "0"
        Simplified_Client_View = "0"
        ' The access flags default to "1" while most flags default to "0", so when the read fails
        ' before them, all three inventory kinds stay accessible.
        Access_Gold_Inventory = "1"
        Access_Gems_Inventory = "1"
        Access_Diamond_Inventory = "1"
        Access_Gold_Predefined_Price_Inventory = "1"
        ' The default is a word rather than a flag. The read below assigns the column text without
        ' an empty check, so an empty column replaces "Percentage" with "".
        Diamond_PO_COST_Inc_Type = "Percentage"
        Default_Supp_PO_Gold_Fund_Check = "0"
        Return_Item_Print_Stock_Barcode = "1"
        Bill_Repair_Per_Item = "0"
        Customer_360 = "1"
        ' Purities are in parts per thousand, and the karat values follow karat/24. For example,
        ' 18/24 = 0.750 gives 750, 9/24 gives 375, and 21/24 = 0.875 gives 875.
        Stock_Type_9K_Value = "375"
        Stock_Type_14K_Value = "585"
        Stock_Type_18K_Value = "750"
        Stock_Type_22K_Value = "917"
        Stock_Type_21K_Value = "875"
        ' Unlike the other karat defaults this one has a fractional part. Because it is held as
        ' text, it keeps exactly the form written here until a stored value replaces it.
        Stock_Type_24K_Value = "999.99"
        ' This default matches the fallback applied after the Stock_Type995 read, so an empty
        ' column and a failed read both end at "995".
        Main_Gold_Fund_Type = "995"
        Gems_PO_Disable_Discount = "0"
        Adjustment_Auto_Check = "0"
        ' Assigned as a number here but as trimmed text in the read below. Both go through the
        ' same member, so its declared type decides how each is converted. If that type is
        ' numeric, text that is not a number makes the conversion throw and sends control to the
        ' Catch.
        Gold_OZ = 32
        Allow_Sales_Description_Update = "1"
        Allow_Refund_At_Return = "1"
        Inventory_Adjustment_Configurable = "1"
        ' A free-text mode default. Like most settings, it is overwritten by the column text even
        ' when that text is empty.
        Attendance_Type = "Face Recognition"
        Warehouse_Funds_View = "0"
        DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0"
        AutoPrint_Appraisal_Price = "0"
        Inventory_Transfer_Auto_Approval = "0"
        Print_RV_A4 = "0"
        Appraisal_Feature = "0"
        Bill_Item = "0"
        WholeSale_Pricing = "0"
        Xero_Integration = "0"
        Production_Loss_Selling = "0"
        Show_Diamond_PO_Weight_B = "0"
        ' Templates default to empty text, which is also what a NULL column produces in the read
        ' below, so the two cases cannot be told apart afterwards.
        Sales_SMS_Template = ""
        Secondary_Currency_PO_Labor_Increase = "0"
        Secondary_Currency_PO_Auto_Check = "0"
        Replace_Sales_Description_By_Category = "0"
        Allowed_Flat_Discount_Sales_Order_Gold = "0"
        ' An empty update location is the default. The read below also assigns it with no check,
        ' so an empty column gives the same result.
        Application_Update_Location = ""
        Gold_Purchase_Auto_Checked_Receipt = "0"
        Gold_Purchase_To_Stock = "0"
        Show_Main_Screen_Detailed_Search = "0"
        Automatic_Skip_Calculations = "0"
        Sales_Report_With_Images_Automatic_Check = "0"
        Sell_Stone_Per_Piece = "0"
        Secondary_Currency_Warehouse_Funds = "0"
        Compress_Images = "0"
        Mobile_Mandatory = "0"
        Invoice_Extra_Layout = "0"
        Gold_Weight_Validation = "0"
        Diamond_PO_Virtual_Cost = "0"
        ' This is the last default. Every setting read after Diamond_PO_Virtual_Cost_Percentage
        ' has no value set by this method before the read.
        Diamond_PO_Virtual_Cost_Percentage = "0"
        ' The Catch swallows every failure and does not rethrow. Settings assigned before the
        ' failing line keep their database values, and the rest keep the defaults above.
        Try
            'Get Data From TJ Config
            sql = " Select Diamond_PO_Margin_Profit_Default,Bday_SMS_Template,Simplified_Inventory_View, Access_Gold_Inventory, Access_Gems_Inventory, 
                Access_Diamond_Inventory, Access_Gold_Predefined_Price_Inventory,Simplified_Client_View,
        On_Account_Label,Inventory_Discount_Type,Default_Production_Module,Diamond_PO_COST_Inc_Type
            ,Default_Supp_PO_Gold_Fund_Check,Return_Item_Print_Stock_Barcode,
                Stock_Type9,Stock_Type14,Stock_Type18,Stock_Type21,Stock_Type22,Stock_Type24,Gems_PO_Disable_Discount,
            Prod_Module2_Convert_995,Adjustment_Auto_Check,Gold_OZ,Stock_Type995,Allow_Sales_Description_Update,Allow_Refund_At_Return,
            Inventory_Adjustment_Configurable,Attendance_Type,Warehouse_Funds_View,DIAMOND_ITEMS_STONE_DETAILS_FLAG,
            AutoPrint_Appraisal_Price,Inventory_Transfer_Auto_Approval,Appraisal_Feature,Print_RV_A4,Bill_Repair_Per_Item
            ,Customer_360,Bill_Item ,WholeSale_Pricing,Xero_Integration,Production_Loss_Selling,
            Show_Diamond_PO_Weight_B,Sales_SMS_Template,Secondary_Currency_PO_Labor_Increase,
            Secondary_Currency_PO_Auto_Check,Replace_Sales_Description_By_Category,
            Allowed_Flat_Discount_Sales_Order_Gold,Force_Single_Functions, Sales_RV_Panel,
            Application_Update_Location,Gold_Purchase_Auto_Checked_Receipt,Gold_Purchase_To_Stock,
            Show_Main_Screen_Detailed_Search,Automatic_Skip_Calculations,
            Sales_Report_With_Images_Automatic_Check,Sell_Stone_Per_Piece,
                Secondary_Currency_Warehouse_Funds,Compress_Images,Mobile_Mandatory,Invoice_Extra_Layout,Gold_Weight_Validation,
                Diamond_PO_Virtual_Cost,Diamond_PO_Virtual_Cost_Percentage,SLA_Type,
                Production_SLA,Repairs_SLA,Override_Selling_Price_Per_Gram,
            Sales_Price_Gram_Purity,Show_Weight_Gold_Sales_Invoice,Sales_Description_With_Color_Size,
            Group_Stones_Label_Certificate_By_Type,Gems_Purchase_Price_Per_Carat_Only,
Website_Integration, Website_Integration_Type, 
          Website_Integration_key,Website_Integration_Secret,
Website_Integration_URL,Dynamic_Print_Layouts,Group_Stones_Label_Certificate_By_Type_Only,
TAX_Control_At_Sales_Order,Default_Production_Description,
Production_IN_OUT_Auto_Print_Slip,Transfer_Branch_Auto_Add,Production_IN_OUT_Enable_Transfer_Between_Suppliers,
Client_RV_995_Purity_Downlift_Value,Sales_Gold_Set_Labor_Per_Gram,Group_Sales_By_Description,Sales_Gold_Set_Labor_Per_Gram_All
,Sell_Certified_Stones_Rap_Net_Price,Diamond_PO_Stone_Details_Cost_Control,
Diamond_PO_Stone_Details_Cost_Control_Default,Group_Stones_By_Name,Sales_Simulation,
Weight_Before_Production_Loss_Control,LAYAWAY_MANAGEMENT,
Margin_Profit,Currency_Control,
Main_Currency_Label,
Secondary_Currency_Label,
Secondary_Currency_Feature,
 Gold_Purchase_Purity_18K,  Gold_Purchase_Purity_14K, Gold_Purchase_Purity_21K,
Gold_Purchase_Purity_22K, Gold_Purchase_Purity_24K,
Cash_Payment_Non_Zero_Balance,Sales_Discount_On_Total,Push_Item_To_Website,
Skip_Sales_Margin_Profit_Money_Selling_Price,Diamond_PO_Stone_Details_Auto_Add,Apply_Grouping_On_Apprisal
,End_Day_Sales_Report, End_Day_Dashboard, End_Day_Summary, End_Day_Dates_References,
LookUp_Suppliers_Show_Balances,Gems_Inventory_B1, Gems_Inventory_B2, Gems_Inventory_B3, Gems_Inventory_B4, Gems_Inventory_B5, Invoice_Print_B1, 
                  Invoice_Print_B2, Invoice_Print_B3,Link_Supplier_Client,WholeSales_RV,
Gems_Maintenance_Automatic_Rapnet,Barcode_Print_Cut_Prefix,Barcode_Print_Stone_Details_Order_By,
Sales_Archive_Query,Repair_Order_SMS_Template,Special_Order_SMS_Template,Sales_Source_Mandatory,Inventory_Add_Keep_Stock_Type,
Sales_Popups,Unique_External,Show_Gold_Details_Data_Sheet,Item_Group_Mandatory,Show_Warehouse_Accounts,
Inventory_Validation_Skip_Scanned_Item,Invoice_Year_Prefix, Whatsapp_Invoice, Schedule_Sales_Message, Schedule_Sales_Message_Days,
            Whatsapp_Invoice_Automatic,Dashboard_Default_Warehouse_Auto,Add_Warehouse_On_Common_Forms,Website_Sell_To_Source_Warehouse,Silver_Balance,Color_Size_Quotation,Client_Secondary_List,Client_Anniversary_List,Repair_Order_Creation_Notification_Template,Special_Order_Creation_Notification_Template
 
                 From VELTENIX_CONFIG order by id Asc "
            ' sql, cmd, adp and con are shared members. The report-layout query below reassigns
            ' the first three and reuses con.
            cmd = New SqlCommand(sql, con)
            ' The adapter wraps the command just built, so its SelectCommand is that same command
            ' on the shared connection. The SQL is a fixed literal with no parameters.
            adp = New SqlDataAdapter(cmd)
            ' A fresh table is created on each call, so rows from an earlier load never mix with
            ' this one.
            Dim dt = New DataTable
            ' The connection is opened here, so Fill leaves it open rather than closing it itself.
            ' The Close below is therefore needed to release it.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill adds one row per VELTENIX_CONFIG record in ascending id order. Each column is
            ' named as in the select, which is what lets the reads below use column names.
            adp.Fill(dt)
            ' The connection is released before the long run of assignments, because those reads
            ' touch only the in-memory table.
            con.Close()
            ' Only the first row by ascending id is read. An empty VELTENIX_CONFIG throws here, and any
            ' column named in the select that the table lacks throws when it is read. Both land in
            ' the Catch with the support message.
            Simplified_Inventory_View = dt.Rows(0)("Simplified_Inventory_View").ToString.Trim
            ' These six replace their defaults unconditionally. For example, an empty
            ' Access_Gold_Inventory column yields "", not the default "1".
            Access_Gold_Inventory = dt.Rows(0)("Access_Gold_Inventory").ToString.Trim
            Access_Gems_Inventory = dt.Rows(0)("Access_Gems_Inventory").ToString.Trim
            Access_Diamond_Inventory = dt.Rows(0)("Access_Diamond_Inventory").ToString.Trim
            Access_Gold_Predefined_Price_Inventory = dt.Rows(0)("Access_Gold_Predefined_Price_Inventory").ToString.Trim
            Simplified_Client_View = dt.Rows(0)("Simplified_Client_View").ToString.Trim
            ' Settings from this line onward have no default above. After a failure they keep
            ' whatever value they held before this call.
            On_Account_Label = dt.Rows(0)("On_Account_Label").ToString.Trim
            ' Columns are looked up by name, so the order of these reads need not follow the order
            ' of the select list.
            Inventory_Discount_Type = dt.Rows(0)("Inventory_Discount_Type").ToString.Trim
            Default_Production_Module = dt.Rows(0)("Default_Production_Module").ToString.Trim
            ' An empty column overwrites the "Percentage" default with "", because there is no
            ' fallback here.
            Diamond_PO_COST_Inc_Type = dt.Rows(0)("Diamond_PO_COST_Inc_Type").ToString.Trim
            Default_Supp_PO_Gold_Fund_Check = dt.Rows(0)("Default_Supp_PO_Gold_Fund_Check").ToString.Trim
            Return_Item_Print_Stock_Barcode = dt.Rows(0)("Return_Item_Print_Stock_Barcode").ToString.Trim
            ' Silver_Balance sits near the end of the select list but is read here. Reading by
            ' name makes the position irrelevant.
            Silver_Balance = dt.Rows(0)("Silver_Balance").ToString.Trim
            ' The purity values replace their defaults only when the stored text is neither empty
            ' nor "0". A NULL column reads as "" through DBNull.ToString, so for example a NULL
            ' Stock_Type18 leaves 750 in place.
            If dt.Rows(0)("Stock_Type9").ToString.Trim <> "" And dt.Rows(0)("Stock_Type9").ToString.Trim <> "0" Then
                ' The column is read again for the assignment, trimmed like the test. For example,
                ' a stored " 375 " becomes "375".
                Stock_Type_9K_Value = dt.Rows(0)("Stock_Type9").ToString.Trim
            Else
            End If
            ' Same rule as for 9K. The stored text replaces 585 only when it is non-empty and not
            ' "0".
            If dt.Rows(0)("Stock_Type14").ToString.Trim <> "" And dt.Rows(0)("Stock_Type14").ToString.Trim <> "0" Then
                Stock_Type_14K_Value = dt.Rows(0)("Stock_Type14").ToString.Trim
            Else
            End If
            If dt.Rows(0)("Stock_Type18").ToString.Trim <> "" And dt.Rows(0)("Stock_Type18").ToString.Trim <> "0" Then
                Stock_Type_18K_Value = dt.Rows(0)("Stock_Type18").ToString.Trim
            Else
            End If
            Dim gold As String = dt.Rows(0)("Stock_Type18").ToString.Trim
            Dim gold21 As String = dt.Rows(0)("Stock_Type21").ToString.Trim
            ' For example, a stored "875" replaces the default with the same text. A stored "0" or
            ' an empty value keeps 875.
            If dt.Rows(0)("Stock_Type21").ToString.Trim <> "" And dt.Rows(0)("Stock_Type21").ToString.Trim <> "0" Then
                Stock_Type_21K_Value = dt.Rows(0)("Stock_Type21").ToString.Trim
            Else
            End If
            ' 22/24 is about 0.9167, which gives the default 917. A stored "916" would replace it,
            ' while a stored "0" keeps 917.
            If dt.Rows(0)("Stock_Type22").ToString.Trim <> "" And dt.Rows(0)("Stock_Type22").ToString.Trim <> "0" Then
                Stock_Type_22K_Value = dt.Rows(0)("Stock_Type22").ToString.Trim
            Else
            End If

            ' For example, a stored "999" replaces "999.99", so the 24K value may end up with or
            ' without a fractional part depending on the data.
            If dt.Rows(0)("Stock_Type24").ToString.Trim <> "" And dt.Rows(0)("Stock_Type24").ToString.Trim <> "0" Then
                Stock_Type_24K_Value = dt.Rows(0)("Stock_Type24").ToString.Trim
            Else
            End If
            ' These flags take the column text as read, including empty text.
            Gems_PO_Disable_Discount = dt.Rows(0)("Gems_PO_Disable_Discount").ToString.Trim
            ' Prod_Module2_Convert_995 has no default at the top, so after an earlier failure it
            ' keeps its prior value.
            Prod_Module2_Convert_995 = dt.Rows(0)("Prod_Module2_Convert_995").ToString.Trim
            Adjustment_Auto_Check = dt.Rows(0)("Adjustment_Auto_Check").ToString.Trim
            ' The stored text is assigned as read, with no empty check. An empty column therefore
            ' replaces the default of 32.
            Gold_OZ = dt.Rows(0)("Gold_OZ").ToString.Trim
            ' The member and the column have different names here: Main_Gold_Fund_Type is filled
            ' from Stock_Type995.
            Main_Gold_Fund_Type = dt.Rows(0)("Stock_Type995").ToString.Trim
            ' Only an empty Stock_Type995 falls back to "995". A stored "0" is kept as it is,
            ' unlike the karat purities above.
            If Main_Gold_Fund_Type = "" Then Main_Gold_Fund_Type = "995"
            ' Each setting read from here through Diamond_PO_Virtual_Cost_Percentage has a default
            ' at the top, except Force_Single_Functions and Sales_RV_Panel. After an earlier
            ' failure, the ones with defaults hold those defaults and the two without keep their
            ' prior values.
            Allow_Sales_Description_Update = dt.Rows(0)("Allow_Sales_Description_Update").ToString.Trim
            Allow_Refund_At_Return = dt.Rows(0)("Allow_Refund_At_Return").ToString.Trim
            Inventory_Adjustment_Configurable = dt.Rows(0)("Inventory_Adjustment_Configurable").ToString.Trim
            ' An empty column replaces the "Face Recognition" default with "". No fallback is
            ' applied.
            Attendance_Type = dt.Rows(0)("Attendance_Type").ToString.Trim
            Warehouse_Funds_View = dt.Rows(0)("Warehouse_Funds_View").ToString.Trim
            DIAMOND_ITEMS_STONE_DETAILS_FLAG = dt.Rows(0)("DIAMOND_ITEMS_STONE_DETAILS_FLAG").ToString.Trim
            AutoPrint_Appraisal_Price = dt.Rows(0)("AutoPrint_Appraisal_Price").ToString.Trim
            Inventory_Transfer_Auto_Approval = dt.Rows(0)("Inventory_Transfer_Auto_Approval").ToString.Trim
            Appraisal_Feature = dt.Rows(0)("Appraisal_Feature").ToString.Trim
            Print_RV_A4 = dt.Rows(0)("Print_RV_A4").ToString.Trim
            Bill_Repair_Per_Item = dt.Rows(0)("Bill_Repair_Per_Item").ToString.Trim
            ' The default "1" holds only if the read fails first. An empty column turns it into
            ' "".
            Customer_360 = dt.Rows(0)("Customer_360").ToString.Trim
            Bill_Item = dt.Rows(0)("Bill_Item").ToString.Trim
            WholeSale_Pricing = dt.Rows(0)("WholeSale_Pricing").ToString.Trim
            Xero_Integration = dt.Rows(0)("Xero_Integration").ToString.Trim
            Production_Loss_Selling = dt.Rows(0)("Production_Loss_Selling").ToString.Trim
            Show_Diamond_PO_Weight_B = dt.Rows(0)("Show_Diamond_PO_Weight_B").ToString.Trim
            ' Template text is trimmed, so leading or trailing spaces stored in the column are
            ' removed.
            Sales_SMS_Template = dt.Rows(0)("Sales_SMS_Template").ToString.Trim
            Secondary_Currency_PO_Labor_Increase = dt.Rows(0)("Secondary_Currency_PO_Labor_Increase").ToString.Trim
            Secondary_Currency_PO_Auto_Check = dt.Rows(0)("Secondary_Currency_PO_Auto_Check").ToString.Trim
            Replace_Sales_Description_By_Category = dt.Rows(0)("Replace_Sales_Description_By_Category").ToString.Trim
            Allowed_Flat_Discount_Sales_Order_Gold = dt.Rows(0)("Allowed_Flat_Discount_Sales_Order_Gold").ToString.Trim
            ' Force_Single_Functions and Sales_RV_Panel have no default at the top, unlike the
            ' settings around them.
            Force_Single_Functions = dt.Rows(0)("Force_Single_Functions").ToString.Trim
            Sales_RV_Panel = dt.Rows(0)("Sales_RV_Panel").ToString.Trim
            ' Assigned as stored. An empty column leaves the same "" that the default set.
            Application_Update_Location = dt.Rows(0)("Application_Update_Location").ToString.Trim
            Gold_Purchase_Auto_Checked_Receipt = dt.Rows(0)("Gold_Purchase_Auto_Checked_Receipt").ToString.Trim
            Gold_Purchase_To_Stock = dt.Rows(0)("Gold_Purchase_To_Stock").ToString.Trim
            Show_Main_Screen_Detailed_Search = dt.Rows(0)("Show_Main_Screen_Detailed_Search").ToString.Trim
            Automatic_Skip_Calculations = dt.Rows(0)("Automatic_Skip_Calculations").ToString.Trim
            Sales_Report_With_Images_Automatic_Check = dt.Rows(0)("Sales_Report_With_Images_Automatic_Check").ToString.Trim
            Sell_Stone_Per_Piece = dt.Rows(0)("Sell_Stone_Per_Piece").ToString.Trim
            Secondary_Currency_Warehouse_Funds = dt.Rows(0)("Secondary_Currency_Warehouse_Funds").ToString.Trim
            Compress_Images = dt.Rows(0)("Compress_Images").ToString.Trim
            Mobile_Mandatory = dt.Rows(0)("Mobile_Mandatory").ToString.Trim
            Invoice_Extra_Layout = dt.Rows(0)("Invoice_Extra_Layout").ToString.Trim
            Gold_Weight_Validation = dt.Rows(0)("Gold_Weight_Validation").ToString.Trim
            Diamond_PO_Virtual_Cost = dt.Rows(0)("Diamond_PO_Virtual_Cost").ToString.Trim
            Diamond_PO_Virtual_Cost_Percentage = dt.Rows(0)("Diamond_PO_Virtual_Cost_Percentage").ToString.Trim
            ' From here to the end of the block, none of the settings has a default at the top.
            ' After a failure before them, each keeps the value it held before this call.
            SLA_Type = dt.Rows(0)("SLA_Type").ToString.Trim
            Production_SLA = dt.Rows(0)("Production_SLA").ToString.Trim
            Repairs_SLA = dt.Rows(0)("Repairs_SLA").ToString.Trim
            Override_Selling_Price_Per_Gram = dt.Rows(0)("Override_Selling_Price_Per_Gram").ToString.Trim
            Sales_Price_Gram_Purity = dt.Rows(0)("Sales_Price_Gram_Purity").ToString.Trim
            Show_Weight_Gold_Sales_Invoice = dt.Rows(0)("Show_Weight_Gold_Sales_Invoice").ToString.Trim
            Sales_Description_With_Color_Size = dt.Rows(0)("Sales_Description_With_Color_Size").ToString.Trim
            Group_Stones_Label_Certificate_By_Type = dt.Rows(0)("Group_Stones_Label_Certificate_By_Type").ToString.Trim
            Gems_Purchase_Price_Per_Carat_Only = dt.Rows(0)("Gems_Purchase_Price_Per_Carat_Only").ToString.Trim
            ' The website settings are copied as trimmed text with no validation, so a blank value
            ' simply arrives as "".
            Website_Integration = dt.Rows(0)("Website_Integration").ToString.Trim
            Website_Integration_Type = dt.Rows(0)("Website_Integration_Type").ToString.Trim
            Website_Integration_key = dt.Rows(0)("Website_Integration_key").ToString.Trim
            Website_Integration_Secret = dt.Rows(0)("Website_Integration_Secret").ToString.Trim
            Website_Integration_URL = dt.Rows(0)("Website_Integration_URL").ToString.Trim
            Dynamic_Print_Layouts = dt.Rows(0)("Dynamic_Print_Layouts").ToString.Trim
            Group_Stones_Label_Certificate_By_Type_Only = dt.Rows(0)("Group_Stones_Label_Certificate_By_Type_Only").ToString.Trim
            TAX_Control_At_Sales_Order = dt.Rows(0)("TAX_Control_At_Sales_Order").ToString.Trim
            Default_Production_Description = dt.Rows(0)("Default_Production_Description").ToString.Trim
            Production_IN_OUT_Auto_Print_Slip = dt.Rows(0)("Production_IN_OUT_Auto_Print_Slip").ToString.Trim
            Transfer_Branch_Auto_Add = dt.Rows(0)("Transfer_Branch_Auto_Add").ToString.Trim
            Production_IN_OUT_Enable_Transfer_Between_Suppliers = dt.Rows(0)("Production_IN_OUT_Enable_Transfer_Between_Suppliers").ToString.Trim
            ' Held as text and not parsed here. Any number in it is interpreted only where the
            ' value is used.
            Client_RV_995_Purity_Downlift_Value = dt.Rows(0)("Client_RV_995_Purity_Downlift_Value").ToString.Trim
            Sales_Gold_Set_Labor_Per_Gram = dt.Rows(0)("Sales_Gold_Set_Labor_Per_Gram").ToString.Trim
            Group_Sales_By_Description = dt.Rows(0)("Group_Sales_By_Description").ToString.Trim
            Sales_Gold_Set_Labor_Per_Gram_All = dt.Rows(0)("Sales_Gold_Set_Labor_Per_Gram_All").ToString.Trim
            Sell_Certified_Stones_Rap_Net_Price = dt.Rows(0)("Sell_Certified_Stones_Rap_Net_Price").ToString.Trim
            Diamond_PO_Stone_Details_Cost_Control = dt.Rows(0)("Diamond_PO_Stone_Details_Cost_Control").ToString.Trim
            Diamond_PO_Stone_Details_Cost_Control_Default = dt.Rows(0)("Diamond_PO_Stone_Details_Cost_Control_Default").ToString.Trim
            Group_Stones_By_Name = dt.Rows(0)("Group_Stones_By_Name").ToString.Trim
            Sales_Simulation = dt.Rows(0)("Sales_Simulation").ToString.Trim
            Weight_Before_Production_Loss_Control = dt.Rows(0)("Weight_Before_Production_Loss_Control").ToString.Trim
            LAYAWAY_MANAGEMENT = dt.Rows(0)("LAYAWAY_MANAGEMENT").ToString.Trim
            ' These purchase purities have no empty or "0" fallback, unlike the Stock_Type
            ' purities above. An empty column therefore yields "".
            Gold_Purchase_Purity_18K = dt.Rows(0)("Gold_Purchase_Purity_18K").ToString.Trim
            Gold_Purchase_Purity_14K = dt.Rows(0)("Gold_Purchase_Purity_14K").ToString.Trim
            Gold_Purchase_Purity_21K = dt.Rows(0)("Gold_Purchase_Purity_21K").ToString.Trim
            Gold_Purchase_Purity_22K = dt.Rows(0)("Gold_Purchase_Purity_22K").ToString.Trim
            Gold_Purchase_Purity_24K = dt.Rows(0)("Gold_Purchase_Purity_24K").ToString.Trim
            Cash_Payment_Non_Zero_Balance = dt.Rows(0)("Cash_Payment_Non_Zero_Balance").ToString.Trim
            Sales_Discount_On_Total = dt.Rows(0)("Sales_Discount_On_Total").ToString.Trim
            Push_Item_To_Website = dt.Rows(0)("Push_Item_To_Website").ToString.Trim
            Skip_Sales_Margin_Profit_Money_Selling_Price = dt.Rows(0)("Skip_Sales_Margin_Profit_Money_Selling_Price").ToString.Trim
            Diamond_PO_Stone_Details_Auto_Add = dt.Rows(0)("Diamond_PO_Stone_Details_Auto_Add").ToString.Trim
            Apply_Grouping_On_Apprisal = dt.Rows(0)("Apply_Grouping_On_Apprisal").ToString.Trim
            End_Day_Sales_Report = dt.Rows(0)("End_Day_Sales_Report").ToString.Trim
            End_Day_Dashboard = dt.Rows(0)("End_Day_Dashboard").ToString.Trim
            End_Day_Summary = dt.Rows(0)("End_Day_Summary").ToString.Trim
            End_Day_Dates_References = dt.Rows(0)("End_Day_Dates_References").ToString.Trim
            LookUp_Suppliers_Show_Balances = dt.Rows(0)("LookUp_Suppliers_Show_Balances").ToString.Trim
            ' This is the first column in the select but is read late. The name lookup makes that
            ' harmless.
            Diamond_PO_Margin_Profit_Default = dt.Rows(0)("Diamond_PO_Margin_Profit_Default").ToString.Trim
            Bday_SMS_Template = dt.Rows(0)("Bday_SMS_Template").ToString.Trim
            Gems_Inventory_B1 = dt.Rows(0)("Gems_Inventory_B1").ToString.Trim
            Gems_Inventory_B2 = dt.Rows(0)("Gems_Inventory_B2").ToString.Trim
            Gems_Inventory_B3 = dt.Rows(0)("Gems_Inventory_B3").ToString.Trim
            Gems_Inventory_B4 = dt.Rows(0)("Gems_Inventory_B4").ToString.Trim
            Gems_Inventory_B5 = dt.Rows(0)("Gems_Inventory_B5").ToString.Trim
            Invoice_Print_B1 = dt.Rows(0)("Invoice_Print_B1").ToString.Trim
            Invoice_Print_B2 = dt.Rows(0)("Invoice_Print_B2").ToString.Trim
            Invoice_Print_B3 = dt.Rows(0)("Invoice_Print_B3").ToString.Trim
            Link_Supplier_Client = dt.Rows(0)("Link_Supplier_Client").ToString.Trim
            WholeSales_RV = dt.Rows(0)("WholeSales_RV").ToString.Trim
            Gems_Maintenance_Automatic_Rapnet = dt.Rows(0)("Gems_Maintenance_Automatic_Rapnet").ToString.Trim
            ' Trimmed like every other value, so a prefix stored with surrounding spaces loses
            ' them.
            Barcode_Print_Cut_Prefix = dt.Rows(0)("Barcode_Print_Cut_Prefix").ToString.Trim
            ' The empty check for this value comes right after this read and runs only when the
            ' read succeeds. After a failure, it keeps its previous value.
            Barcode_Print_Stone_Details_Order_By = dt.Rows(0)("Barcode_Print_Stone_Details_Order_By").ToString.Trim
            ' An empty value is replaced with carat descending. The text keeps its leading space
            ' exactly as written.
            If Barcode_Print_Stone_Details_Order_By = "" Then Barcode_Print_Stone_Details_Order_By = " Temp.Carat Desc"
            Sales_Archive_Query = dt.Rows(0)("Sales_Archive_Query").ToString.Trim
            Repair_Order_SMS_Template = dt.Rows(0)("Repair_Order_SMS_Template").ToString.Trim
            Special_Order_SMS_Template = dt.Rows(0)("Special_Order_SMS_Template").ToString.Trim
            Sales_Source_Mandatory = dt.Rows(0)("Sales_Source_Mandatory").ToString.Trim
            Inventory_Add_Keep_Stock_Type = dt.Rows(0)("Inventory_Add_Keep_Stock_Type").ToString.Trim
            Sales_Popups = dt.Rows(0)("Sales_Popups").ToString.Trim
            Unique_External = dt.Rows(0)("Unique_External").ToString.Trim
            Show_Gold_Details_Data_Sheet = dt.Rows(0)("Show_Gold_Details_Data_Sheet").ToString.Trim
            Item_Group_Mandatory = dt.Rows(0)("Item_Group_Mandatory").ToString.Trim
            Show_Warehouse_Accounts = dt.Rows(0)("Show_Warehouse_Accounts").ToString.Trim
            Inventory_Validation_Skip_Scanned_Item = dt.Rows(0)("Inventory_Validation_Skip_Scanned_Item").ToString.Trim
            ' Copied as text. Whether an empty value disables the prefix depends on where it is
            ' read.
            Invoice_Year_Prefix = dt.Rows(0)("Invoice_Year_Prefix").ToString.Trim
            Whatsapp_Invoice = dt.Rows(0)("Whatsapp_Invoice").ToString.Trim
            Schedule_Sales_Message = dt.Rows(0)("Schedule_Sales_Message").ToString.Trim
            ' The day count stays text here. No numeric conversion or range check happens at load
            ' time.
            Schedule_Sales_Message_Days = dt.Rows(0)("Schedule_Sales_Message_Days").ToString.Trim
            Whatsapp_Invoice_Automatic = dt.Rows(0)("Whatsapp_Invoice_Automatic").ToString.Trim
            Dashboard_Default_Warehouse_Auto = dt.Rows(0)("Dashboard_Default_Warehouse_Auto").ToString.Trim
            Add_Warehouse_On_Common_Forms = dt.Rows(0)("Add_Warehouse_On_Common_Forms").ToString.Trim
            Website_Sell_To_Source_Warehouse = dt.Rows(0)("Website_Sell_To_Source_Warehouse").ToString.Trim
            Color_Size_Quotation = dt.Rows(0)("Color_Size_Quotation").ToString.Trim
            Client_Secondary_List = dt.Rows(0)("Client_Secondary_List").ToString.Trim
            Client_Anniversary_List = dt.Rows(0)("Client_Anniversary_List").ToString.Trim
            Repair_Order_Creation_Notification_Template = dt.Rows(0)("Repair_Order_Creation_Notification_Template").ToString.Trim
            ' This is the last read. If every column above exists and the table has a row, control
            ' skips the Catch and goes straight to the layout query.
            Special_Order_Creation_Notification_Template = dt.Rows(0)("Special_Order_Creation_Notification_Template").ToString.Trim


        Catch
            ' This runs for any exception in the block above, whether the table is empty, a column
            ' is missing or the connection fails. The same message is shown in every case.
            Cls_Other_Functions.LocalizedMsgBox("Contact BrimeLia Support to fix your Release Patch !")
            ' Close only asks the form to close and does not leave this method, so execution
            ' continues and the report-layout query below still runs on the shared connection.
            Me.Close()
            ' The Close is wrapped so that a second exception raised while closing cannot escape
            ' the handler.
            Try
                ' Closing here matters because the layout query below opens the same connection
                ' again. If the failure came while con was open, that Open would otherwise throw.
                ' Closing an already closed connection does no harm.
                con.Close()
            Catch
            End Try
        End Try
        ' Clearing first means repeated calls do not append rows to the tables already held in
        ' ds_CrystalReports.
        ds_CrystalReports.Clear()
        ' Each column names a report layout for one kind of document. A single
        ' Setup_Crystal_Reports row per workstation is selected by Counter.
        sql = "select Location, Invoice, Certificate, Certificate2, Client_RV_995, Client_RV, Gift_Voucher, Supplier_PV, Client_PV, Client_Details, Expense_PV, Inventory_Catalog, Inventory_Catalog_Images, Inventory_Catalog_WS, 
                  Inventory_Catalog_NO_Price, Inventory_Catalog_Customs, Inventory_Catalog_Lite, Inventory, Gems_Inventory, 
Gems_Catalog, Clients, Client_Statement, Client_Statement_995, Supplier_Statement, Suppliers, Consignment_Inventory, 
                  Consignment, PO_Gold, PO_Gems, PO_Diamonds, WholeSale, WholeSales_Detailed_Report, Transfer_To_Branch, Transfer_To_Branch_Gems, Sales_Report, Expense_Report, Quotation, Production_Order, Gold_Purchase, Return_Order, 
                  Item_Data_Sheet, Manufacturing_Giving_Slip, MO, SO, Other_Accounts, Payroll, Services_Report, Adjustments, 
Funds_Statement, Cash_Report, Bank_History, Polish_Report
FROM     Setup_Crystal_Reports Where Counter = @Counter"
        ' This replaces the settings command. By this point con has been closed on both the
        ' success path and the Catch path, so the Open below can succeed.
        cmd = New SqlCommand(sql, con)
        ' A Nothing Counter is sent as "". This is because a parameter whose value is Nothing is
        ' treated as not supplied and the command fails. With "", only rows whose Counter is an
        ' empty string match.
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        ' This is a new adapter bound to the parameterised command, replacing the one used for the
        ' settings query.
        adp = New SqlDataAdapter(cmd)
        ' This query sits outside the Try with the Catch, so a failure here goes to the caller
        ' instead of showing the support message.
        con.Open()
        ' The Open sits before this Try, so a failed Open skips the Finally. Once the connection
        ' is open, the Finally closes it even if Fill throws.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' Each workstation is identified by Counter. If no row matches, the filled table is simply
            ' empty and no error is raised.
            adp.Fill(ds_CrystalReports)
        Finally
            ' This keeps the shared connection closed on exit so the next user of con can open it.
            con.Close()
        End Try

    End Sub


End Class
