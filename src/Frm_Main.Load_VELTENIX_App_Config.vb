' Reads the shop's configuration from two SQL Server tables into fields of the main form as plain
' strings, for the rest of the form to read. The single method runs two self-contained query
' blocks in order. Both blocks reuse the form's shared sql, cmd, adp and con fields, so con must
' be closed when the method is called, and each block closes it again before copying any values.
' The first block takes the lowest-ID row of VELTENIX_App_Config. The second takes the License row
' whose Counter matches the form's Counter field, so Counter must be set beforehand.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports RestSharp
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.ServiceProcess
Imports System.Math
Imports System.Web.Script.Serialization
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel

Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Loads the shop's settings into this form's fields in two independent steps: the first row of
    ''' VELTENIX_App_Config, then the License row for Counter. Every value is stored as trimmed
    ''' text, so callers parse flags, numbers and paths themselves. If either step fails, the user
    ''' sees the support message and the form is asked to close.
    ''' </summary>
    Public Sub Load_VELTENIX_App_Config()
        ' Everything up to the last assignment sits in one Try, so an unreachable server, an empty
        ' table or a misspelled column all land in the same Catch. Fields assigned before the
        ' failing line keep their new values, and the ones after it keep whatever they held before
        ' the call.
        Try
            ' Only row 0 is used, and ordering by ascending id makes that the lowest-ID row when
            ' the table holds several. Each column is later looked up by name, so adding a setting
            ' means adding it both to this list and to an assignment line below; a name present in
            ' one place but not the other makes that lookup throw and sends control to the Catch.
            sql = "SELECT ID,Sender_ID, User_Name, Password, Repairs, Production, Gold_Purchase, Migrated, Migration_Inventory_ID, Send_SMS_Auto, Send_Email_Auto, Barcode_Exchange, Prefix_Gold, Prefix_Diamond, Prefix_Production, Client995, Gold_Purchase_Auto, Send_SMS_RV_Auto, 
             Send_SMS_Sales_Template, Gold_Purchase_Labor_Multiplier, Gold_Purchase_Labor_Additional, Existing_Barcode_Button, Print_Certificate, End_Day_SMS, Consignment, Fixed_Cost_Default, Fixed_Selling_Default, Margin_Profit, Export_CSV, Print_Receipt_Voucher, 
             Repair_Service_Enabled, Repair_Serial_Mandatory, Finger_Print_Aaccess, Attendance_Management, Special_Order, Production_Order_Default_S_ID, Repair_Order_Default_S_ID, Gold_PO_Labor_Selling_Null, Repair_Order_Highlight_Repairs_Days, Sales_Order_RV_Automatic, 
             SMS1_Name, SMS2_Name, SMS3_Name, SMS1, SMS2, SMS3, Polish_SMS_Body, Settings_SMS_Body, Tenant, Skip_Price_Calculation, Print_Payment_Voucher, Import_Warehouse_Stock_From_Cloud, Export_Warehouse_Stock_To_Cloud, Source_DB_Name, Target_DB_Name, 
             Sync_Directory, Setting_Order_Default_S_ID, Dashboard, Print_Old_Tags, Default_Cost_Price_Stone, Default_Stock_Type_PO_Gold, Exchange_Days, Client_PV, Client_Image_Directory, Other_Stock_Cost_Label, Set_Discount_Sales_Enabled, Repair_Receipt_Copies, 
             Order_Return_Lookup_Keep_Visible, WholeSale_Transactions, Client_Report_SMS_Template, Gold_Purchase_Sales, Print_All_Items_In_The_Grid, Manufacturing_Model, Sales_Order_Automatic_Add, Simplify_Cash_RV_PV_Screens, Screen_Resolution, Default_Main_Screen, 
             Inventory_Report_Print_Template, Invoice_Layout, Inventory_Warehouses, Quotation, Daily_Summary_Transactions, Inventory_Validation, PC_Drive, RV_PV_Approval, Retrieve_Rappaport_Price_Automatically, Diamonds_Inventory_Filter_By_Ounce, Gem_Shapes, 
             Rappaport_User_Name, Rappaport_Password, Future_Payments_Reminder, Payroll_Module, SMTP_PORT, SMTP_SERVER, Email_User, Email_Password, Invoice_Directory, Override_Exchange_Rate,  Sales_Order_Inventory_Default, 
             Secondary_Currency_Feature, Secondary_Currency_Label, Main_Currency_Label, Application_Location, Split_Charges, Inventory_Add_Deduct_Maintenance, Repair_SMS_Automatic, Currency_Control, Sales_VAT_Calculations, VAT_Type, Single_Product, 
             Repairs_Automatic_Supp_Gold_Calc, Production_Multiple_QTY_Handling, Images_Location,  Repair_Tag_Print_Automatic, Barcode_Label_Repairs, Inventory_PO_Secondary_Currency, Diamond_PO_Other1, Diamond_PO_Other2, Diamond_PO_Other3, 
             Diamond_PO_Other4, Diamond_PO_Other5, Diamond_PO_Other6, Diamond_PO_Other7, Main_Gold_Fund_Type, Barcode_Print_Mode, Barcode_Print_From, Print_External, Print_External_Location, Default_Sales_Source, Main_Image_X_Axis, Main_Image_Y_Axis, 
             Service_Management_Module_Name, Default_Client_Country, Allow_Zero_Gold_Prduction, Quote_Management, PO_Cost_To_Supplier, Gold_Ounce_Selling_Uplift, Gold_Ounce_Buying_Downlift, Bill_Repairs, Invoice_Contain_Multiple_Warehouses, 
             Load_Grid_After_Inventory_Maintenance, SMS_Body_Production_Order, Google_Drive, MDF, LDF,
            USB_Drive, Source, Certificate_No_Layout, Supplier_Default_Currency, Sales_Clients_Supplier,Skip_Bill, 
            Supplier_Image_Directory,Service_Module,Row_Template_Height,Loyalty_Points, Menu_Ready_Made_Gold_Label, Menu_Ready_Made_Gold_Predefined,Menu_Ready_Made_Diamond,
            Gold_Ounce_Uplift, Gold_Ounce_Downlift,Gems_Sales_Grid_View,Other1,Other2,Other3,Other4,RFID_Sales_Connector,Services_Extended_Screen
FROM     VELTENIX_App_Config order by id Asc"
            ' cmd and adp are form-level fields that the License block replaces later; con stays
            ' the same connection object for both blocks.
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable()
            ' SqlConnection.Open throws if the connection is already open. The method therefore
            ' needs con closed on entry, and both Catch blocks close it so the next Open can
            ' succeed.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            ' Because con is already open, Fill leaves it open, and the Close on the next line is
            ' what releases it. The rows stay in dt after closing, so none of the assignments
            ' below touch the database.
            adp.Fill(dt)
            con.Close()
            ' Each line reads one column of row 0 by name. With zero rows, Rows(0) throws and
            ' control jumps to the Catch. A NULL column arrives as DBNull, whose ToString is an
            ' empty string, so callers cannot tell NULL from empty text.
            Sender_ID = dt.Rows(0)("Sender_ID").ToString().Trim()
            User_Name = dt.Rows(0)("User_Name").ToString().Trim()
            Password = dt.Rows(0)("Password").ToString().Trim()
            ' Trim without parentheses calls the same method as Trim(), so the mixed styles below
            ' behave identically.
            Repairs = dt.Rows(0)("Repairs").ToString().Trim
            Production = dt.Rows(0)("Production").ToString().Trim
            Gold_Purchase = dt.Rows(0)("Gold_Purchase").ToString().Trim
            Migrated = dt.Rows(0)("Migrated").ToString().Trim
            Migration_Inventory_ID = dt.Rows(0)("Migration_Inventory_ID").ToString().Trim
            Send_SMS_Auto = dt.Rows(0)("Send_SMS_Auto").ToString().Trim
            Send_Email_Auto = dt.Rows(0)("Send_Email_Auto").ToString().Trim
            Barcode_Exchange = dt.Rows(0)("Barcode_Exchange").ToString().Trim
            Prefix_Gold = dt.Rows(0)("Prefix_Gold").ToString().Trim
            Prefix_Diamond = dt.Rows(0)("Prefix_Diamond").ToString().Trim
            Prefix_Production = dt.Rows(0)("Prefix_Production").ToString().Trim
            Client995 = dt.Rows(0)("Client995").ToString().Trim
            Gold_Purchase_Auto = dt.Rows(0)("Gold_Purchase_Auto").ToString().Trim
            Send_SMS_RV_Auto = dt.Rows(0)("Send_SMS_RV_Auto").ToString().Trim
            Send_SMS_Sales_Template = dt.Rows(0)("Send_SMS_Sales_Template").ToString().Trim
            Gold_Purchase_Labor_Multiplier = dt.Rows(0)("Gold_Purchase_Labor_Multiplier").ToString().Trim
            Gold_Purchase_Labor_Additional = dt.Rows(0)("Gold_Purchase_Labor_Additional").ToString().Trim
            Existing_Barcode_Button = dt.Rows(0)("Existing_Barcode_Button").ToString().Trim
            Print_Certificate = dt.Rows(0)("Print_Certificate").ToString().Trim
            End_Day_SMS = dt.Rows(0)("End_Day_SMS").ToString().Trim
            Consignment = dt.Rows(0)("Consignment").ToString().Trim
            Fixed_Cost_Default = dt.Rows(0)("Fixed_Cost_Default").ToString().Trim
            Fixed_Selling_Default = dt.Rows(0)("Fixed_Selling_Default").ToString().Trim
            ' The Margin_Profit column fills Conf_Margin_Profit, so searching for a field named
            ' after the column will not find it.
            Conf_Margin_Profit = dt.Rows(0)("Margin_Profit").ToString().Trim
            Export_CSV = dt.Rows(0)("Export_CSV").ToString().Trim
            Repair_Service_Enabled = dt.Rows(0)("Repair_Service_Enabled").ToString().Trim
            Repair_Serial_Mandatory = dt.Rows(0)("Repair_Serial_Mandatory").ToString().Trim
            Finger_Print_Aaccess = dt.Rows(0)("Finger_Print_Aaccess").ToString().Trim
            Attendance_Management = dt.Rows(0)("Attendance_Management").ToString().Trim
            Special_Order = dt.Rows(0)("Special_Order").ToString().Trim
            Production_Order_Default_S_ID = dt.Rows(0)("Production_Order_Default_S_ID").ToString().Trim
            Repair_Order_Default_S_ID = dt.Rows(0)("Repair_Order_Default_S_ID").ToString().Trim
            Gold_PO_Labor_Selling_Null = dt.Rows(0)("Gold_PO_Labor_Selling_Null").ToString().Trim
            Repair_Order_Highlight_Repairs_Days = dt.Rows(0)("Repair_Order_Highlight_Repairs_Days").ToString().Trim
            Sales_Order_RV_Automatic = dt.Rows(0)("Sales_Order_RV_Automatic").ToString().Trim
            SMS1_Name = dt.Rows(0)("SMS1_Name").ToString().Trim
            SMS2_Name = dt.Rows(0)("SMS2_Name").ToString().Trim
            SMS3_Name = dt.Rows(0)("SMS3_Name").ToString().Trim
            SMS1 = dt.Rows(0)("SMS1").ToString().Trim
            SMS2 = dt.Rows(0)("SMS2").ToString().Trim
            SMS3 = dt.Rows(0)("SMS3").ToString().Trim
            Polish_SMS_Body = dt.Rows(0)("Polish_SMS_Body").ToString().Trim
            Settings_SMS_Body = dt.Rows(0)("Settings_SMS_Body").ToString().Trim
            Tenant = dt.Rows(0)("Tenant").ToString().Trim
            Skip_Price_Calculation = dt.Rows(0)("Skip_Price_Calculation").ToString().Trim
            Default_Cost_Price_Stone = dt.Rows(0)("Default_Cost_Price_Stone").ToString().Trim
            Default_Stock_Type_PO_Gold = dt.Rows(0)("Default_Stock_Type_PO_Gold").ToString().Trim
            Exchange_Days = dt.Rows(0)("Exchange_Days").ToString().Trim
            Client_PV = dt.Rows(0)("Client_PV").ToString().Trim
            Client_Image_Directory = dt.Rows(0)("Client_Image_Directory").ToString().Trim
            Other_Stock_Cost_Label = dt.Rows(0)("Other_Stock_Cost_Label").ToString().Trim
            Set_Discount_Sales_Enabled = dt.Rows(0)("Set_Discount_Sales_Enabled").ToString().Trim
            ' A padded value such as '2   ' arrives as '2'. The field is still text, so any code
            ' that needs a count must convert it and must handle an empty string from a NULL
            ' column.
            Repair_Receipt_Copies = dt.Rows(0)("Repair_Receipt_Copies").ToString().Trim
            Order_Return_Lookup_Keep_Visible = dt.Rows(0)("Order_Return_Lookup_Keep_Visible").ToString().Trim
            WholeSale_Transactions = dt.Rows(0)("WholeSale_Transactions").ToString().Trim
            Client_Report_SMS_Template = dt.Rows(0)("Client_Report_SMS_Template").ToString().Trim
            Gold_Purchase_Sales = dt.Rows(0)("Gold_Purchase_Sales").ToString().Trim
            Print_All_Items_In_The_Grid = dt.Rows(0)("Print_All_Items_In_The_Grid").ToString().Trim
            Manufacturing_Model = dt.Rows(0)("Manufacturing_Model").ToString().Trim
            Sales_Order_Automatic_Add = dt.Rows(0)("Sales_Order_Automatic_Add").ToString().Trim
            Simplify_Cash_RV_PV_Screens = dt.Rows(0)("Simplify_Cash_RV_PV_Screens").ToString().Trim
            Screen_Resolution = dt.Rows(0)("Screen_Resolution").ToString().Trim
            Default_Main_Screen = dt.Rows(0)("Default_Main_Screen").ToString().Trim
            Inventory_Report_Print_Template = dt.Rows(0)("Inventory_Report_Print_Template").ToString().Trim
            Invoice_Layout = dt.Rows(0)("Invoice_Layout").ToString().Trim
            Inventory_Warehouses = dt.Rows(0)("Inventory_Warehouses").ToString().Trim
            Quotation = dt.Rows(0)("Quotation").ToString().Trim
            Daily_Summary_Transactions = dt.Rows(0)("Daily_Summary_Transactions").ToString().Trim
            Inventory_Validation = dt.Rows(0)("Inventory_Validation").ToString().Trim
            PC_Drive = dt.Rows(0)("PC_Drive").ToString().Trim
            RV_PV_Approval = dt.Rows(0)("RV_PV_Approval").ToString().Trim
            Retrieve_Rappaport_Price_Automatically = dt.Rows(0)("Retrieve_Rappaport_Price_Automatically").ToString().Trim
            Diamonds_Inventory_Filter_By_Ounce = dt.Rows(0)("Diamonds_Inventory_Filter_By_Ounce").ToString().Trim
            Gem_Shapes = dt.Rows(0)("Gem_Shapes").ToString().Trim
            Rappaport_User_Name = dt.Rows(0)("Rappaport_User_Name").ToString().Trim
            Rappaport_Password = dt.Rows(0)("Rappaport_Password").ToString().Trim
            Future_Payments_Reminder = dt.Rows(0)("Future_Payments_Reminder").ToString().Trim
            Payroll_Module = dt.Rows(0)("Payroll_Module").ToString().Trim
            ' The port is kept as text like every other value, so code that opens an SMTP
            ' connection must convert it; an empty or NULL column gives an empty string rather
            ' than zero.
            SMTP_PORT = dt.Rows(0)("SMTP_PORT").ToString().Trim
            SMTP_SERVER = dt.Rows(0)("SMTP_SERVER").ToString().Trim
            Email_User = dt.Rows(0)("Email_User").ToString().Trim
            Email_Password = dt.Rows(0)("Email_Password").ToString().Trim
            Invoice_Directory = dt.Rows(0)("Invoice_Directory").ToString().Trim
            Override_Exchange_Rate = dt.Rows(0)("Override_Exchange_Rate").ToString().Trim
            Sales_Order_Inventory_Default = dt.Rows(0)("Sales_Order_Inventory_Default").ToString().Trim
            Secondary_Currency_Feature = dt.Rows(0)("Secondary_Currency_Feature").ToString().Trim
            Secondary_Currency_Label = dt.Rows(0)("Secondary_Currency_Label").ToString().Trim
            Main_Currency_Label = dt.Rows(0)("Main_Currency_Label").ToString().Trim
            Application_Location = dt.Rows(0)("Application_Location").ToString().Trim
            Split_Charges = dt.Rows(0)("Split_Charges").ToString().Trim
            Inventory_Add_Deduct_Maintenance = dt.Rows(0)("Inventory_Add_Deduct_Maintenance").ToString().Trim
            Repair_SMS_Automatic = dt.Rows(0)("Repair_SMS_Automatic").ToString().Trim
            Currency_Control = dt.Rows(0)("Currency_Control").ToString().Trim
            Sales_VAT_Calculations = dt.Rows(0)("Sales_VAT_Calculations").ToString().Trim
            VAT_Type = dt.Rows(0)("VAT_Type").ToString().Trim
            Single_Product = dt.Rows(0)("Single_Product").ToString().Trim
            Repairs_Automatic_Supp_Gold_Calc = dt.Rows(0)("Repairs_Automatic_Supp_Gold_Calc").ToString().Trim
            Production_Multiple_QTY_Handling = dt.Rows(0)("Production_Multiple_QTY_Handling").ToString().Trim
            Images_Location = dt.Rows(0)("Images_Location").ToString().Trim
            Repair_Tag_Print_Automatic = dt.Rows(0)("Repair_Tag_Print_Automatic").ToString().Trim
            Barcode_Label_Repairs = dt.Rows(0)("Barcode_Label_Repairs").ToString().Trim
            Inventory_PO_Secondary_Currency = dt.Rows(0)("Inventory_PO_Secondary_Currency").ToString().Trim
            Diamond_PO_Other1 = dt.Rows(0)("Diamond_PO_Other1").ToString().Trim
            Diamond_PO_Other2 = dt.Rows(0)("Diamond_PO_Other2").ToString().Trim
            Diamond_PO_Other3 = dt.Rows(0)("Diamond_PO_Other3").ToString().Trim
            Diamond_PO_Other4 = dt.Rows(0)("Diamond_PO_Other4").ToString().Trim
            Diamond_PO_Other5 = dt.Rows(0)("Diamond_PO_Other5").ToString().Trim
            Diamond_PO_Other6 = dt.Rows(0)("Diamond_PO_Other6").ToString().Trim
            Diamond_PO_Other7 = dt.Rows(0)("Diamond_PO_Other7").ToString().Trim
            ' The Main_Gold_Fund_Type column fills Config_Main_Gold_Fund_Type, not a field of the
            ' column's own name.
            Config_Main_Gold_Fund_Type = dt.Rows(0)("Main_Gold_Fund_Type").ToString().Trim
            Barcode_Print_Mode = dt.Rows(0)("Barcode_Print_Mode").ToString().Trim
            Barcode_Print_From = dt.Rows(0)("Barcode_Print_From").ToString().Trim
            Print_External = dt.Rows(0)("Print_External").ToString().Trim
            Print_External_Location = dt.Rows(0)("Print_External_Location").ToString().Trim
            Default_Sales_Source = dt.Rows(0)("Default_Sales_Source").ToString().Trim
            Main_Image_X_Axis = dt.Rows(0)("Main_Image_X_Axis").ToString().Trim
            Main_Image_Y_Axis = dt.Rows(0)("Main_Image_Y_Axis").ToString().Trim
            Service_Management_Module_Name = dt.Rows(0)("Service_Management_Module_Name").ToString().Trim
            Default_Client_Country = dt.Rows(0)("Default_Client_Country").ToString().Trim
            Allow_Zero_Gold_Prduction = dt.Rows(0)("Allow_Zero_Gold_Prduction").ToString.Trim
            Quote_Management = dt.Rows(0)("Quote_Management").ToString().Trim
            PO_Cost_To_Supplier = dt.Rows(0)("PO_Cost_To_Supplier").ToString().Trim
            Gold_Ounce_Selling_Uplift = dt.Rows(0)("Gold_Ounce_Selling_Uplift").ToString().Trim
            Gold_Ounce_Buying_Downlift = dt.Rows(0)("Gold_Ounce_Buying_Downlift").ToString().Trim
            Bill_Repairs = dt.Rows(0)("Bill_Repairs").ToString().Trim
            Invoice_Contain_Multiple_Warehouses = dt.Rows(0)("Invoice_Contain_Multiple_Warehouses").ToString().Trim
            Load_Grid_After_Inventory_Maintenance = dt.Rows(0)("Load_Grid_After_Inventory_Maintenance").ToString().Trim
            SMS_Body_Production_Order = dt.Rows(0)("SMS_Body_Production_Order").ToString().Trim
            Google_Drive = dt.Rows(0)("Google_Drive").ToString().Trim
            ' The MDF and LDF columns fill Config_MDF and Config_LDF, and Source, three lines
            ' below, fills Config_Source.
            Config_MDF = dt.Rows(0)("MDF").ToString().Trim
            Config_LDF = dt.Rows(0)("LDF").ToString().Trim
            USB_Drive = dt.Rows(0)("USB_Drive").ToString().Trim
            Config_Source = dt.Rows(0)("Source").ToString().Trim
            Certificate_No_Layout = dt.Rows(0)("Certificate_No_Layout").ToString().Trim
            Supplier_Default_Currency = dt.Rows(0)("Supplier_Default_Currency").ToString().Trim
            ' From here on ToString is written without parentheses; VB calls the same method
            ' either way.
            Sales_Clients_Supplier = dt.Rows(0)("Sales_Clients_Supplier").ToString.Trim
            Skip_Bill = dt.Rows(0)("Skip_Bill").ToString.Trim
            Supplier_Image_Directory = dt.Rows(0)("Supplier_Image_Directory").ToString.Trim
            Service_Module = dt.Rows(0)("Service_Module").ToString.Trim
            Row_Template_Height = dt.Rows(0)("Row_Template_Height").ToString.Trim
            Loyalty_Points = dt.Rows(0)("Loyalty_Points").ToString.Trim
            Menu_Ready_Made_Gold_Label = dt.Rows(0)("Menu_Ready_Made_Gold_Label").ToString.Trim
            Menu_Ready_Made_Gold_Predefined = dt.Rows(0)("Menu_Ready_Made_Gold_Predefined").ToString.Trim
            Menu_Ready_Made_Diamond = dt.Rows(0)("Menu_Ready_Made_Diamond").ToString.Trim
            Gold_Ounce_Uplift = dt.Rows(0)("Gold_Ounce_Uplift").ToString.Trim
            Gold_Ounce_Downlift = dt.Rows(0)("Gold_Ounce_Downlift").ToString.Trim
            Gems_Sales_Grid_View = dt.Rows(0)("Gems_Sales_Grid_View").ToString.Trim
            Other1 = dt.Rows(0)("Other1").ToString.Trim
            Other2 = dt.Rows(0)("Other2").ToString.Trim
            Other3 = dt.Rows(0)("Other3").ToString.Trim
            Other4 = dt.Rows(0)("Other4").ToString.Trim
            RFID_Sales_Connector = dt.Rows(0)("RFID_Sales_Connector").ToString.Trim
            Services_Extended_Screen = dt.Rows(0)("Services_Extended_Screen").ToString.Trim
            ' These columns appear early in the SELECT list but are read last. The order of
            ' assignment does not need to follow the column order, because every lookup is by
            ' name.
            Source_DB_Name = dt.Rows(0)("Source_DB_Name").ToString.Trim
            Target_DB_Name = dt.Rows(0)("Target_DB_Name").ToString.Trim
            Sync_Directory = dt.Rows(0)("Sync_Directory").ToString.Trim
            Print_Old_Tags = dt.Rows(0)("Print_Old_Tags").ToString.Trim
            Import_Warehouse_Stock_From_Cloud = dt.Rows(0)("Import_Warehouse_Stock_From_Cloud").ToString.Trim
            Export_Warehouse_Stock_To_Cloud = dt.Rows(0)("Export_Warehouse_Stock_To_Cloud").ToString.Trim
            Setting_Order_Default_S_ID = dt.Rows(0)("Setting_Order_Default_S_ID").ToString.Trim
            ' If this last assignment succeeds, the Catch is skipped and control goes straight to
            ' the License block.
            Dashboard = dt.Rows(0)("Dashboard").ToString.Trim
        Catch
            ' The exception object is not captured, so the same message appears whether the
            ' connection, the query or a column lookup failed.
            Cls_Other_Functions.LocalizedMsgBox("Contact BrimeLia Support to fix your Release Patch !")
            ' Closing a form from inside one of its own methods only starts the close. This method
            ' does not return here, so the License block below still runs after this Catch.
            Me.Close()
            ' The inner Try discards any error from Close, so cleanup cannot throw out of the
            ' method. Closing also returns con to the closed state that the second block's Open
            ' depends on.
            Try
                con.Close()
            Catch
            End Try
        End Try

        ' Runs whether or not the first block succeeded. It fills the license, printing, label and
        ' directory fields from a single License row.
        Try
            ' Filters on the form's Counter field. With no matching row, Rows(0) below throws and
            ' this block's Catch runs, while the App_Config fields loaded above stay as they are.
            sql = "SELECT Counter, License_Key, License_Key2, Dynamic_Warehouse, Simplified_Inventory_View, Enable_Inventory_Update_Delete, RV_XML_Writer, Install_Update, Last_Modified, Modified_By, Barcode_Prefix, Main_Image, Main_Image_Width, Main_Image_Height, Name, 
             Crystal_Report_Directory, Barcode_Label_Return, Polish_Image_Directory, Polish_Module, Settings_Module, Production_Module, Export_CSV_Directory, User_Directory, Special_Order_Directory, Settings_Image_Directory, Server, Instance, Default_Warehouse, Polish_Label, 
             Manufacturing_Order_Directory, Single_Tag, Diamond_PO_Gold_Tag_Display, Diamond_PO_Stones_Tag_Display, Diamond_PO_Stones_Tag_Show_Specs, Diamond_PO_Stones_Tag_Show_Stones, Diamond_PO_Stones_Tag_Show_Prefix, Print_Double_Invoice, 
             Diamond_PO_Gold_Tag_Prefix_Display, Diamond_PO_Stones_Tag_Prefix, Diamond_PO_CT_Tag_Prefix, Print_Invoice_A4, Print_Invoice, Barcode_Label, Barcode_Label_Stone, Barcode_Label_Diamond, Barcode_Label_Diamond2, Barcode_Label_Production, 
             Production_Order_Directory, Repair_Order_Directory, PO_Directory, Stones_Directory, Monture_Directory,
                Stock_Directory , Client_Vouchers_Extra_Copy,Print_Receipt_Voucher,Print_Payment_Voucher,Auto_Download_Images,
            Download_Images_Grouped_By_Category, Return_Default_Warehouse,Sync_Website_Qty,Online_Order_Notification,Sync_Website_Price,Automatic_idle_Logout
FROM     License where counter=@Counter "
            ' Replaces the cmd and adp built by the first block; the sql field now holds this
            ' statement.
            cmd = New SqlClient.SqlCommand(sql, con)
            ' CStr turns Counter into text before it is bound, so AddWithValue sends a string
            ' parameter. For example, a Counter holding 3 is sent as '3', and the server compares
            ' it with the counter column, converting types where they differ.
            cmd.Parameters.AddWithValue("@Counter", CStr(Counter))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable()
            ' Like the first block, this needs con closed. That holds after either a normal run of
            ' the first block or its Catch, since both paths close the connection.
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' From here each field takes the License row's column of the same name; the one
            ' exception is Name, four lines below.
            Default_Warehouse = dt.Rows(0)("Default_Warehouse").ToString().Trim()
            Main_Image = dt.Rows(0)("Main_Image").ToString().Trim
            Main_Image_Width = dt.Rows(0)("Main_Image_Width").ToString().Trim
            Main_Image_Height = dt.Rows(0)("Main_Image_Height").ToString().Trim
            ' The Name column fills Business_Name.
            Business_Name = dt.Rows(0)("Name").ToString().Trim
            Crystal_Report_Directory = dt.Rows(0)("Crystal_Report_Directory").ToString().Trim
            Barcode_Label_Return = dt.Rows(0)("Barcode_Label_Return").ToString().Trim
            Polish_Module = dt.Rows(0)("Polish_Module").ToString().Trim
            Polish_Image_Directory = dt.Rows(0)("Polish_Image_Directory").ToString().Trim
            Settings_Module = dt.Rows(0)("Settings_Module").ToString().Trim
            Production_Module = dt.Rows(0)("Production_Module").ToString().Trim
            Export_CSV_Directory = dt.Rows(0)("Export_CSV_Directory").ToString().Trim
            User_Directory = dt.Rows(0)("User_Directory").ToString().Trim
            ' Server and Instance are only stored as text here. This method keeps using the
            ' existing con and builds no new connection from them.
            Instance = dt.Rows(0)("Instance").ToString().Trim()
            Special_Order_Directory = dt.Rows(0)("Special_Order_Directory").ToString().Trim
            Settings_Image_Directory = dt.Rows(0)("Settings_Image_Directory").ToString().Trim
            Server = dt.Rows(0)("Server").ToString().Trim()
            Polish_Label = dt.Rows(0)("Polish_Label").ToString().Trim
            Manufacturing_Order_Directory = dt.Rows(0)("Manufacturing_Order_Directory").ToString().Trim
            ' Like everything else, these tag and display settings are strings, so callers decide
            ' what counts as on or off.
            Single_Tag = dt.Rows(0)("Single_Tag").ToString().Trim()
            Diamond_PO_Gold_Tag_Display = dt.Rows(0)("Diamond_PO_Gold_Tag_Display").ToString().Trim()
            Diamond_PO_Stones_Tag_Display = dt.Rows(0)("Diamond_PO_Stones_Tag_Display").ToString().Trim()
            Diamond_PO_Stones_Tag_Show_Specs = dt.Rows(0)("Diamond_PO_Stones_Tag_Show_Specs").ToString().Trim()
            Diamond_PO_Stones_Tag_Show_Stones = dt.Rows(0)("Diamond_PO_Stones_Tag_Show_Stones").ToString().Trim()
            Diamond_PO_Stones_Tag_Show_Prefix = dt.Rows(0)("Diamond_PO_Stones_Tag_Show_Prefix").ToString().Trim()
            Print_Double_Invoice = dt.Rows(0)("Print_Double_Invoice").ToString().Trim
            Diamond_PO_Gold_Tag_Prefix_Display = dt.Rows(0)("Diamond_PO_Gold_Tag_Prefix_Display").ToString().Trim()
            Diamond_PO_Stones_Tag_Prefix = dt.Rows(0)("Diamond_PO_Stones_Tag_Prefix").ToString().Trim()
            Diamond_PO_CT_Tag_Prefix = dt.Rows(0)("Diamond_PO_CT_Tag_Prefix").ToString().Trim()
            Print_Invoice_A4 = dt.Rows(0)("Print_Invoice_A4").ToString().Trim()
            Print_Invoice = dt.Rows(0)("Print_Invoice").ToString().Trim()
            Barcode_Label = dt.Rows(0)("Barcode_Label").ToString().Trim()
            Barcode_Label_Stone = dt.Rows(0)("Barcode_Label_Stone").ToString().Trim()
            Barcode_Label_Diamond = dt.Rows(0)("Barcode_Label_Diamond").ToString().Trim()
            Barcode_Label_Diamond2 = dt.Rows(0)("Barcode_Label_Diamond2").ToString().Trim()
            Barcode_Label_Production = dt.Rows(0)("Barcode_Label_Production").ToString().Trim()
            Production_Order_Directory = dt.Rows(0)("Production_Order_Directory").ToString().Trim()
            Repair_Order_Directory = dt.Rows(0)("Repair_Order_Directory").ToString().Trim()
            PO_Directory = dt.Rows(0)("PO_Directory").ToString().Trim()
            ' Stones_Directory, Monture_Directory and Stock_Directory are stored exactly as they
            ' appear in the column after trimming; nothing here checks that the folders exist or
            ' adds a trailing separator.
            Stones_Directory = dt.Rows(0)("Stones_Directory").ToString.Trim
            Monture_Directory = dt.Rows(0)("Monture_Directory").ToString.Trim
            Stock_Directory = dt.Rows(0)("Stock_Directory").ToString.Trim
            Client_Vouchers_Extra_Copy = dt.Rows(0)("Client_Vouchers_Extra_Copy").ToString.Trim
            ' Print_Payment_Voucher and Print_Receipt_Voucher are filled from the License row
            ' here. Because this block runs second, these are the values the form is left with.
            Print_Payment_Voucher = dt.Rows(0)("Print_Payment_Voucher").ToString.Trim
            Print_Receipt_Voucher = dt.Rows(0)("Print_Receipt_Voucher").ToString.Trim
            ' The image download and website sync settings that follow are also left as text for
            ' the code that uses them to interpret.
            Auto_Download_Images = dt.Rows(0)("Auto_Download_Images").ToString.Trim
            Download_Images_Grouped_By_Category = dt.Rows(0)("Download_Images_Grouped_By_Category").ToString.Trim
            Return_Default_Warehouse = dt.Rows(0)("Return_Default_Warehouse").ToString.Trim
            Sync_Website_Qty = dt.Rows(0)("Sync_Website_Qty").ToString.Trim
            Online_Order_Notification = dt.Rows(0)("Online_Order_Notification").ToString.Trim
            Sync_Website_Price = dt.Rows(0)("Sync_Website_Price").ToString.Trim
            ' Last assignment of the method. Once it succeeds, the Catch below is skipped and the
            ' method ends with con closed.
            Automatic_idle_Logout = dt.Rows(0)("Automatic_idle_Logout").ToString.Trim
        Catch
            ' Same handling as the first block. If both blocks fail, the message is shown twice
            ' and Close is called twice.
            Cls_Other_Functions.LocalizedMsgBox("Contact BrimeLia Support to fix your Release Patch !")
            ' As above, the method simply ends after this Catch; nothing after it depends on the
            ' License fields being set.
            Me.Close()
            ' Swallows any error from closing con, so the method never throws out to its caller
            ' from either block.
            Try
                con.Close()
            Catch
            End Try
        End Try

    End Sub

End Class
