' Holds the state of the main window: menu items and labels wired for events, two Win32 entry
' points for writing a profile setting and announcing the change, and several hundred fields for
' permissions, configuration, pricing, database objects, serial ports and theme values. Nothing in
' the class assigns any of these fields. Each String therefore starts as Nothing, each Integer and
' Double as zero, and each Boolean as False until something sets it. Public fields act as shared
' state for any code holding this form instance, while Dim fields are private to the class. Other
' running windows only see a profile write once WM_WININICHANGE is broadcast after it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes the item reachable from any code in the same assembly. WithEvents turns the
    ''' field into a property whose setter detaches Handles-clause handlers from the old object and
    ''' attaches them to the new one. Assigning a different item therefore moves the event wiring
    ''' with it, and assigning Nothing stops it.
    ''' </summary>
    Friend WithEvents WarehouseFundStatementABCAshrafiehToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ControlsConfigToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllSupplierStatementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    ''' <summary>
    ''' This is a Label rather than a menu item. Like the menu fields, it is Nothing until it is
    ''' constructed and assigned, so touching its Text before then throws NullReferenceException.
    ''' </summary>
    Friend WithEvents L_Anniversary As Label
    Friend WithEvents ClientsAnniversariesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Setup_Other3 As ToolStripMenuItem
    Friend WithEvents RFIDControllerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoldDismantlongLossReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents L_New_Orders As Label
    Friend WithEvents ClientsWishlistToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StonesTreatmentToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' The declaration has no Ansi, Unicode or Auto modifier, so VB marshals each String as ANSI,
    ''' matching the WriteProfileStringA alias. The call writes lpszString under key lpszKeyName in
    ''' section lpszSection of the Windows profile. A zero return means the write failed, and any
    ''' other value means it succeeded. Per the Win32 contract, passing Nothing as the key deletes
    ''' the whole section, and passing Nothing as the value deletes the key.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" _
    (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Integer
    ''' <summary>
    ''' Sends wMsg synchronously and returns only after the receiving window procedure has handled
    ''' it. With HWND_BROADCAST, every top-level window must respond before the call returns. lparam
    ''' is marshaled as a pointer to a temporary ANSI copy of the string, which for WM_WININICHANGE
    ''' names the changed section.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lparam As String) As IntPtr
    ''' <summary>
    ''' The trailing &amp; makes the literal a Long with value 65535 (&amp;HFFFF). SendMessage takes
    ''' hwnd as IntPtr, so the constant has to be wrapped, for example as New
    ''' IntPtr(HWND_BROADCAST), before it can be passed.
    ''' </summary>
    Private Const HWND_BROADCAST As Long = &HFFFF&
    ''' <summary>
    ''' This is also typed Long. Passing it to SendMessage's Integer wMsg narrows it, and because
    ''' &amp;H1A is 26 the value fits without loss. When sent after a WriteProfileString call, it
    ''' tells listening windows to reread the section named in lparam.
    ''' </summary>
    Private Const WM_WININICHANGE As Long = &H1A
    '-----------------------------------------------------------
    '*******************  Predefined Ad Images   **************# 
    '-----------------------------------------------------------

    '-----------------------------------------------------------
    '*******************  Warehouse access   ******************# 
    '-----------------------------------------------------------
    ''' <summary>
    ''' Public fields from here on can be read and changed by any code that holds this form
    ''' instance, not only by this form.
    ''' </summary>
    Public Default_Language_Hover As String

    '-----------------------------------------------------
    '********************  Pupup Variables   ************
    '-----------------------------------------------------
    Dim RowCount As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field, visible to every member of Frm_Main but not
    ''' outside it. These three are distinct from the public Equivalent_Gold_18K_Control,
    ''' Equivalent_Silver_952_Control and Equivalent_Platinum_Control fields, so setting one never
    ''' changes the other.
    ''' </summary>
    Dim Equivalent_Gold_18K As String
    Dim Equivalent_Silver_952 As String
    Dim Equivalent_Platinum As String
    '-----------------------------------------------------
    '********************  Authorization Flag   ************
    '-----------------------------------------------------
    Public Tools As String

    '******************************************************
    '*************  Tools Permissions *********************
    '******************************************************
    Public Tools_Inventory_Reception As String
    ''' <summary>
    ''' Each permission is its own String on the form instance, so a second Frm_Main object holds a
    ''' separate, independent set. An unset permission is Nothing. VB's = operator treats Nothing as
    ''' equal to an empty string, but calling a String method such as Trim or Equals on it throws
    ''' NullReferenceException.
    ''' </summary>
    Public Tools_Sales_Report As String
    Public Tools_Gold_Purchase_Report As String
    Public Tools_Funds_Report As String
    Public OP_Update_Limited_Fields As String
    Public Tools_Repairs_Report As String
    Public Tools_Inventory_Report As String
    Public Tools_Inventory_Reprint As String
    Public Tools_Exchange_Rates As String
    '******************************************************
    '*************  Admin Permissions *********************
    '******************************************************

    Public Setup As String
    ''' <summary>
    ''' The banner comments group these fields only visually. The compiler sees one flat list of
    ''' members, so moving a field from one banner to another changes nothing about how it is
    ''' reached.
    ''' </summary>
    Public ACCT_Bank_Accounts As String
    Public ACCT_Accounts_Menu As String
    Public ACCT_Warehouses As String

    '******************************************************
    '*************  Daily Management Permissions **********
    '******************************************************

    Public Daily_Management As String

    '******************************************************
    '*************  Operations Permissions ****************
    '******************************************************
    Public Operations As String
    ''' <summary>
    ''' VB identifiers are case-insensitive, so the Op_ and OP_ prefixes here are the same prefix.
    ''' Adding a field such as OP_Inventory_Management would clash with Op_Inventory_Management
    ''' instead of creating a second field.
    ''' </summary>
    Public Op_Inventory_Management As String
    Public Op_Inventory_Transfer As String
    Public Op_Inventory_Reception As String
    Public OP_Sales As String
    Public OP_Exceed_Allowed_Discount As String
    Public OP_Consignment As String
    Public Op_Consignment_Actions As String
    Public Op_Expenses As String
    Public Op_Clients As String
    Public OP_Clients_PV As String
    Public Op_Supplier As String
    Public OP_Adjustments As String
    Public OP_Inventory_Validation As String
    Public OP_Payroll As String
    Public OP_Repair_Price_Update As String
    Public Op_Quotation As String
    Public Op_Production As String
    '******************************************************
    '*************  General Permissions ********************
    '******************************************************
    Public Gen_User_Maintenance As String
    Public Gen_Update_Warehouse As String
    Public Gen_Search_All_Warehouses As String
    Public Gen_Adjustment_Flag As String
    Public Gen_Show_Cost_Price As String
    Public Gen_Bulk_Features As String
    Public Gen_Software_Update As String
    Public Gen_SMS As String
    Public Gen_Print_Catalog As String
    Public Gen_Switch_Counters As String
    Public Gen_Block_Sales_Under_Cost As String
    Public Gen_Cash_RV_PV As String
    Public Gen_Override_Gold_Weight_Validation As String
    '******************************************************
    '*************  Reports Permissions *******************
    '******************************************************
    Public Reports As String
    Public Rep_Clients As String
    Public Rep_Suppliers As String
    Public Rep_Expenses As String
    Public Rep_Funds As String
    Public Rep_Inventory As String
    Public Rep_Inventory_Audit_Log As String
    Public Rep_Management_Reports As String
    Public Rep_Dashboard As String
    Public Rep_Date_Range_Access As String
    ''' <summary>
    ''' This is declared under the Reports banner but carries the Gen_ prefix. Its position among
    ''' the declarations has no effect on its access or behavior.
    ''' </summary>
    Public Gen_Check_Status_Main_Screen As String
    '******************************************************
    '*************  Main Header Permissions ***************
    '******************************************************
    Public Op_Repairs As String
    Public Op_Remodel As String
    Public OP_Gold_Purchase As String
    Public OP_Website As String
    Public OP_Appraisal As String
    Public OP_Validation_Scan_Only As String
    Public OP_Accounts_Scan_Only As String
    Public OP_Inventory_Update_Delete As String
    Public OP_BackDated_Transaction As String
    Public Gen_Client_360 As String
    '-----------------------------------------------------
    '********************  Variables   ************
    '-----------------------------------------------------
    Dim Gold_Labor_Cost_Price_Gram As Double
    ''' <summary>
    ''' This field is text, while Gold_Labor_Cost_Price_Gram just above is a Double that defaults to
    ''' 0. Arithmetic with it needs a conversion, and the choice matters for unset values. CDbl on a
    ''' Nothing string gives 0, while Double.Parse(Nothing) throws ArgumentNullException. Both throw
    ''' on non-numeric text. Both follow the current culture, so "12.5" becomes 12.5 only where the
    ''' dot is the decimal separator.
    ''' </summary>
    Dim Gold_Labor_Cost_Price_Fixed As String
    Dim Buying_Price_Gram As String
    Dim Cost_Price As String
    Dim Loss As String
    Dim Fixed_Cost_Price As String
    Dim Inventory_Type As String
    Dim Item_Type As String
    Dim Total_Selling_Price As String
    Dim Total_Cost_Price As String
    Dim Overall_Cost As String
    Dim Overall_Selling As String
    Dim Inventory_ID As String
    Dim Fixed_Selling_Price As String
    '------------------------------------------------
    '************** SQL Variables *****************
    '-------------------------------------------------
    Dim sql As String
    ''' <summary>
    ''' Client_ID, Client_Name and Mobile are private working values held as fields rather than
    ''' locals. A value set while handling one client remains until it is overwritten. A method that
    ''' reads one without setting it first sees whatever an earlier method left there.
    ''' </summary>
    Dim Client_ID As String
    Dim Client_Name As String
    Dim Mobile As String
    ''' <summary>
    ''' These connections are fields with no initializer, so each stays Nothing until a method
    ''' creates it. While open, a SqlConnection holds a pooled server connection that returns to the
    ''' pool only on Close or Dispose. Because the field keeps the reference alive, the object stays
    ''' reachable until the field is reassigned.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim con2 As SqlClient.SqlConnection
    ''' <summary>
    ''' Nothing in the declarations ties cmd to con or cmd2 to con2. A SqlCommand uses whichever
    ''' connection is assigned to its Connection property. ExecuteReader or ExecuteNonQuery throws
    ''' InvalidOperationException if that connection is not open.
    ''' </summary>
    Dim cmd As SqlClient.SqlCommand
    Dim cmd2 As SqlClient.SqlCommand
    ''' <summary>
    ''' A SqlDataAdapter's Fill opens its SelectCommand's connection if it is closed and closes it
    ''' again afterwards. An already open connection is left open.
    ''' </summary>
    Dim adp As SqlClient.SqlDataAdapter
    Dim adp2 As SqlClient.SqlDataAdapter
    Dim Stock_ID As String
    Dim Default_Discount As String
    Dim Virtual_Cost_Price As String

    Dim Gold_Labor_Selling_Price_Fixed As String
    Dim Fixed_Cost_Price_Flag As String

    '*******************************************
    '*************  Config Variables ***********
    '******************************************

    Public Default_Language As String
    ''' <summary>
    ''' Serial line settings are kept as text. SerialPort.BaudRate and DataBits take Integers, and
    ''' Parity, StopBits and Handshake take enum values, so each needs converting first. For
    ''' example, CInt("9600") gives 9600, and [Enum].Parse(GetType(IO.Ports.Parity), "None") gives
    ''' Parity.None.
    ''' </summary>
    Public BaudRate As String
    Public DataBits As String
    Public Parity As String
    Public StopBits As String
    Public Handshake As String

    Public Platinum_Ounce As String
    Public Platinum_Buying As String
    Public Platinum_Selling As String
    Public User_Profile As String
    Public Tenant As String
    Public Server_NAME As String
    Public Instance_Name As String
    ''' <summary>
    ''' DAY_FLAG and FLAG are the only Integer fields among the config variables. They start at 0,
    ''' unlike the String fields around them, which start as Nothing.
    ''' </summary>
    Public DAY_FLAG As Integer
    Public FLAG As Integer
    Public GIVE_ACCESS As String
    Public LBP_RATE_SELL As String
    Public LBP_RATE_Buy As String
    Public EURO_RATE_SELL As String
    Public EURO_RATE_BUY As String
    Public Silver_Ounce As String
    Public Silver_925_Buying As String
    Public Silver_925_Selling As String
    Public Gold_Buying_9K As String
    ''' <summary>
    ''' Gold_Buying_18K and Gold_Buying_18K_Real are independent fields, so storing a rate in one
    ''' leaves the other unchanged. Each of 9K, 14K, 18K, 21K, 22K and 24K has a plain buying field,
    ''' a _Real buying field and a selling field, which gives eighteen rate strings in all.
    ''' </summary>
    Public Gold_Buying_9K_Real As String
    Public Gold_Buying_18K_Real As String
    Public Gold_Buying_21K_Real As String
    Public Gold_Buying_14K_Real As String
    Public Gold_Buying_24K_Real As String
    Public Gold_Buying_22K_Real As String

    Public Gold_Buying_18K As String
    Public Gold_Buying_21K As String
    Public Gold_Buying_14K As String
    Public Gold_Buying_24K As String
    Public Gold_Buying_22K As String

    Public Gold_Selling_9K As String
    Public Gold_Selling_18K As String
    Public Gold_Selling_21K As String
    Public Gold_Selling_22K As String
    Public Gold_Selling_14K As String
    Public Gold_Selling_24K As String
    Public Printer_Orders_1 As String
    Public Printer_Orders_2 As String
    Public Printer_Cashier As String
    Public Counter As String
    Public Barcode_Printer As String
    Public License As String
    Public Sender_ID As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Employee As String
    Public Shift_Id As String
    Public State_Tax As String
    Public Additional_Tax As String
    Public Excise_Tax As String
    ''' <summary>
    ''' Strings are immutable, so appending to buffer creates a new string each time and reassigns
    ''' the field. Any code that copied the earlier reference keeps the old text.
    ''' </summary>
    Public buffer As String
    ''' <summary>
    ''' Com_Port is a String while ComPort is a SerialPort. The underscore makes them different
    ''' identifiers even though VB ignores case, so mixing them up reaches the wrong field rather
    ''' than failing as an undeclared name.
    ''' </summary>
    Public Com_Port As String
    Public Default_Camera As String
    Public Temp_ID As String
    Public Identifier As String
    Public Override_Selling_Price_Per_Gram As String
    Public Diamond_PO_Virtual_Cost As String
    Public Diamond_PO_Virtual_Cost_Percentage As String
    Public Mobile_Mandatory As String
    Public Invoice_Extra_Layout As String
    Public Gold_Weight_Validation As String
    Public Compress_Images As String
    Public Secondary_Currency_Warehouse_Funds As String
    Public Sell_Stone_Per_Piece As String
    Public Sales_Report_With_Images_Automatic_Check As String
    Public Show_Main_Screen_Detailed_Search As String
    Public Force_Single_Functions As String
    Public Sales_RV_Panel As String
    Public Diamond_PO_Margin_Profit_Default As String
    Public Bday_SMS_Template As String
    Public Sales_SMS_Template As String
    Public Repair_Order_SMS_Template As String
    Public Special_Order_SMS_Template As String
    Public Production_Loss_Selling As String
    Public Show_Diamond_PO_Weight_B As String
    Public Xero_Integration As String
    Public WholeSale_Pricing As String
    Public Bill_Item As String
    Public Appraisal_Feature As String
    Public Inventory_Transfer_Auto_Approval As String
    Public Dynamic_Warehouse As String
    Public Service_Management_Name As String
    Public RV_XML_Writer As String
    Public Customer_360 As String
    Public Bill_Repair_Per_Item As String
    Public Default_Supp_PO_Gold_Fund_Check As String
    Public Return_Item_Print_Stock_Barcode As String
    Public Silver_Balance As String
    Public Diamond_PO_COST_Inc_Type As String
    Public Default_Production_Module As String
    Public Inventory_Discount_Type As String
    Public On_Account_Label As String
    Public Simplified_Inventory_View As String
    Public Simplified_Client_View As String
    Public Access_Gold_Inventory As String
    Public Access_Gems_Inventory As String
    Public Access_Diamond_Inventory As String
    Public Access_Gold_Predefined_Price_Inventory As String
    Public Services_Extended_Screen As String
    ''' <summary>
    ''' Neither port is created here, so each is Nothing until a method assigns New SerialPort. They
    ''' are not declared WithEvents, so DataReceived or ErrorReceived handlers must be attached with
    ''' AddHandler. DataReceived is raised on a secondary thread, so updating controls from it
    ''' requires Invoke.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort
    Public ComPort As System.IO.Ports.SerialPort
    ''' <summary>
    ''' These Booleans start as False. Apart from the _C and _C1 suffixes, the declarations do not
    ''' bind these flags to comPort1 or ComPort.
    ''' </summary>
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Public Consignment_Open As String
    '*******************************************
    '*************  Soft Banner ***************
    '******************************************
    Public Crystal_Report As String
    Public Soft_Name As String
    Public Gold_Ounce As String
    Public Promotion As String
    Public Orders_Open As String
    Public Orders_Unpaid As String
    ''' <summary>
    ''' Google_Drive_Directory, MDF, LDF, PC_Drive_Directory, USB_Drive_Directory and Source are
    ''' private. Google_Drive, Config_MDF, Config_LDF, PC_Drive, USB_Drive and Config_Source are
    ''' public fields declared further down. Each pairing is two separate strings, so a value stored
    ''' in one does not appear in the other.
    ''' </summary>
    Dim Google_Drive_Directory As String
    Dim MDF As String
    Dim LDF As String
    Dim PC_Drive_Directory As String
    Dim USB_Drive_Directory As String
    Dim Source As String
    ''' <summary>
    ''' A ServiceController is a Component that opens a handle to the service control manager when
    ''' first used, and Dispose or Close releases it. Its Status property is a snapshot that only
    ''' Refresh updates.
    ''' </summary>
    Dim service As System.ServiceProcess.ServiceController
    Dim Stock_Secondary_Currency_Flag As String
    Dim Stock_Type As String
    Dim Price As String
    Dim Gold_Labor_Selling_Price_Gram As Double
    Dim Selling_Price_Gram As String
    Dim Gold_Weight As String
    Dim Margin_Profit As String
    Public Download_Images_Grouped_By_Category As String
    Public Auto_Download_Images As String
    Public Conf_Margin_Profit As String
    Public Gems_Maintenance_Automatic_Rapnet As String
    Public LookUp_Suppliers_Show_Balances As String
    Public End_Day_Sales_Report As String
    Public End_Day_Dashboard As String
    Public End_Day_Summary As String
    Public End_Day_Dates_References As String
    Public Apply_Grouping_On_Apprisal As String
    Public Diamond_PO_Stone_Details_Auto_Add As String
    Public Skip_Sales_Margin_Profit_Money_Selling_Price As String
    Public Push_Item_To_Website As String
    Public Sales_Discount_On_Total As String
    Public Conf_Secondary_Currency_Feature As String
    ''' <summary>
    ''' There are five purity strings, one each for 18K, 14K, 21K, 22K and 24K. Unlike the buying
    ''' and selling rates above, this set has no 9K entry.
    ''' </summary>
    Public Gold_Purchase_Purity_18K As String
    Public Gold_Purchase_Purity_14K As String
    Public Gold_Purchase_Purity_21K As String
    Public Gold_Purchase_Purity_22K As String
    Public Gold_Purchase_Purity_24K As String
    Public Cash_Payment_Non_Zero_Balance As String
    Public LAYAWAY_MANAGEMENT As String
    Public Weight_Before_Production_Loss_Control As String
    Public Sales_Simulation As String
    Public Group_Stones_By_Name As String
    Public Diamond_PO_Stone_Details_Cost_Control_Default As String
    Public Sell_Certified_Stones_Rap_Net_Price As String
    Public Group_Sales_By_Description As String
    Public Sales_Gold_Set_Labor_Per_Gram As String
    Public Diamond_PO_Stone_Details_Cost_Control As String
    Public Sales_Gold_Set_Labor_Per_Gram_All As String
    Public Client_RV_995_Purity_Downlift_Value As String
    Public Default_Production_Description As String
    Public Dynamic_Print_Layouts As String
    Public Website_Integration As String
    Public Website_Integration_Type As String
    ''' <summary>
    ''' Because VB is case-insensitive, Website_Integration_key and Website_Integration_Key name the
    ''' same field.
    ''' </summary>
    Public Website_Integration_key As String
    Public Website_Integration_Secret As String
    Public Website_Integration_URL As String
    Public Show_Weight_Gold_Sales_Invoice As String
    Public Sales_Price_Gram_Purity As String
    Public SLA_Type As String
    Public Production_SLA As String
    Public Repairs_SLA As String
    Public Gold_Purchase_To_Stock As String
    Public Gold_Purchase_Auto_Checked_Receipt As String
    Public Application_Update_Location As String
    Public Allowed_Flat_Discount_Sales_Order_Gold As String
    Public Replace_Sales_Description_By_Category As String
    Public Secondary_Currency_PO_Auto_Check As String
    Public Secondary_Currency_PO_Labor_Increase As String
    ''' <summary>
    ''' Gold_OZ and Gold_Ounce are separate fields despite their similar names. Likewise,
    ''' Main_Gold_Fund_Type and Config_Main_Gold_Fund_Type, and Secondary_Currency_Feature and
    ''' Conf_Secondary_Currency_Feature, are independent pairs.
    ''' </summary>
    Public Gold_OZ As String
    Public Adjustment_Auto_Check As String
    Public Main_Gold_Fund_Type As String
    Public Secondary_Currency_Label As String
    Public Main_Currency_Label As String
    Public Client_Secondary_List As String
    Public Client_Anniversary_List As String
    Public Color_Size_Quotation As String
    Public Gems_Sales_Grid_View As String
    Public Website_Sell_To_Source_Warehouse As String
    Public Add_Warehouse_On_Common_Forms As String
    Public Dashboard_Default_Warehouse_Auto As String
    Public Invoice_Year_Prefix As String
    Public Whatsapp_Invoice As String
    Public Schedule_Sales_Message As String
    Public Schedule_Sales_Message_Days As String
    Public Whatsapp_Invoice_Automatic As String
    Public Sales_Archive_Query As String
    Public WholeSales_RV As String
    Public Return_Default_Warehouse As String
    Public Gems_Inventory_B1 As String
    Public Gems_Inventory_B2 As String
    Public Gems_Inventory_B3 As String
    Public Gems_Inventory_B4 As String
    Public Gems_Inventory_B5 As String
    Public Invoice_Print_B1 As String
    Public Invoice_Print_B2 As String
    Public Invoice_Print_B3 As String
    Public Production_IN_OUT_Enable_Transfer_Between_Suppliers As String
    Public Transfer_Branch_Auto_Add As String
    Public Production_IN_OUT_Auto_Print_Slip As String
    Public TAX_Control_At_Sales_Order As String
    Public Gems_Purchase_Price_Per_Carat_Only As String
    Public Group_Stones_Label_Certificate_By_Type As String
    Public Group_Stones_Label_Certificate_By_Type_Only As String
    Public Sales_Description_With_Color_Size As String
    Public Automatic_Skip_Calculations As String
    Public Print_RV_A4 As String
    Public AutoPrint_Appraisal_Price As String
    Public DIAMOND_ITEMS_STONE_DETAILS_FLAG As String
    Public Link_Supplier_Client As String
    Public Warehouse_Funds_View As String
    Public Attendance_Type As String
    Public Inventory_Adjustment_Checked As String
    Public Inventory_Adjustment_Configurable As String
    Public Prod_Module2_Convert_995 As String
    Public Gems_PO_Disable_Discount As String
    ''' <summary>
    ''' There are seven stock type value fields, for 9K, 14K, 18K, 22K, 21K, 995 and 24K. Like every
    ''' config String, each starts as Nothing.
    ''' </summary>
    Public Stock_Type_9K_Value As String
    Public Stock_Type_14K_Value As String
    Public Stock_Type_18K_Value As String
    Public Stock_Type_22K_Value As String
    Public Stock_Type_21K_Value As String
    Public Stock_Type_995_Value As String
    Public Stock_Type_24K_Value As String

    Public Allow_Sales_Description_Update As String
    Public Allow_Refund_At_Return As String
    Public Barcode_Print_Cut_Prefix As String
    Public Barcode_Print_Stone_Details_Order_By As String
    Public Sales_Source_Mandatory As String
    Public Inventory_Add_Keep_Stock_Type As String
    Public Sales_Popups As String
    Public Unique_External As String
    Public Item_Group_Mandatory As String
    Public Show_Warehouse_Accounts As String
    Public Inventory_Validation_Skip_Scanned_Item As String
    Public Loyalty_Points As String
    Public Show_Gold_Details_Data_Sheet As String
    '*******************************************
    '*************  Verifiacation Variables ***************
    '******************************************
    Public User_Name As String
    Public Password As String
    Public Repairs As String
    Public Production As String
    Public Gold_Purchase As String
    Public Migrated As String
    Public Migration_Inventory_ID As String

    '*******************************************
    '*************  Configuration  ************
    '******************************************
    Public Send_SMS_Auto As String
    Public Send_Email_Auto As String
    Public Barcode_Exchange As String
    Public Prefix_Gold As String
    Public Prefix_Diamond As String
    Public Prefix_Production As String
    Public Client995 As String

    Public Gold_Purchase_Auto As String
    Public Send_SMS_RV_Auto As String
    Public Send_SMS_Sales_Template As String
    Public Gold_Purchase_Labor_Multiplier As String
    Public Gold_Purchase_Labor_Additional As String
    Public Existing_Barcode_Button As String
    Public Print_Certificate As String
    Public End_Day_SMS As String
    Public Consignment As String
    Public Fixed_Cost_Default As String
    Public Fixed_Selling_Default As String
    Public Export_CSV As String
    Public Print_Receipt_Voucher As String
    Public Online_Order_Notification As String
    Public Repair_Service_Enabled As String
    Public Repair_Serial_Mandatory As String
    Public Finger_Print_Aaccess As String
    Public Attendance_Management As String
    Public Special_Order As String
    Public Production_Order_Default_S_ID As String
    Public Repair_Order_Default_S_ID As String
    Public Gold_PO_Labor_Selling_Null As String
    Public Repair_Order_Highlight_Repairs_Days As String
    Public Sales_Order_RV_Automatic As String
    ''' <summary>
    ''' SMS1_Name through SMS3_Name and SMS1 through SMS3 form three name-and-value pairs. Only the
    ''' digit in their names matches them up.
    ''' </summary>
    Public SMS1_Name As String
    Public SMS2_Name As String
    Public SMS3_Name As String
    Public SMS1 As String
    Public SMS2 As String
    Public SMS3 As String
    Public Polish_SMS_Body As String
    Public Settings_SMS_Body As String
    Public Skip_Price_Calculation As String
    Public Print_Payment_Voucher As String
    Public Import_Warehouse_Stock_From_Cloud As String
    Public Export_Warehouse_Stock_To_Cloud As String
    Public Default_Warehouse As String
    Public Source_DB_Name As String
    Public Target_DB_Name As String
    Public Sync_Directory As String
    Public Setting_Order_Default_S_ID As String
    Public Dashboard As String
    Public Print_Old_Tags As String
    Public Default_Cost_Price_Stone As String


    Public Default_Stock_Type_PO_Gold As String
    Public Exchange_Days As String
    Public Client_PV As String
    Public Client_Image_Directory As String
    Public Other_Stock_Cost_Label As String
    Public Set_Discount_Sales_Enabled As String
    Public Repair_Receipt_Copies As String
    Public Order_Return_Lookup_Keep_Visible As String
    Public WholeSale_Transactions As String
    Public Client_Report_SMS_Template As String
    Public Gold_Purchase_Sales As String
    Public Print_All_Items_In_The_Grid As String
    Public Manufacturing_Model As String
    Public Sales_Order_Automatic_Add As String
    Public Simplify_Cash_RV_PV_Screens As String
    Public Screen_Resolution As String
    Public Default_Main_Screen As String
    Public Inventory_Report_Print_Template As String
    Public Invoice_Layout As String
    Public Inventory_Warehouses As String
    Public Quotation As String
    Public Daily_Summary_Transactions As String
    Public Inventory_Validation As String
    Public PC_Drive As String
    Public RV_PV_Approval As String
    Public Retrieve_Rappaport_Price_Automatically As String
    Public Diamonds_Inventory_Filter_By_Ounce As String
    Public Gem_Shapes As String
    Public Rappaport_User_Name As String
    Public Rappaport_Password As String
    Public Future_Payments_Reminder As String
    Public Payroll_Module As String

    '-----------------------------------------------
    '******************* Email Settings *************
    '-----------------------------------------------
    Public SMTP_PORT As String
    ''' <summary>
    ''' SMTP_PORT just above is text as well, so using it as a port number needs a conversion.
    ''' CInt("587") gives 587, while CInt of non-numeric text throws InvalidCastException.
    ''' </summary>
    Public SMTP_SERVER As String
    Public Email_User As String
    Public Email_Password As String
    '-----------------------------------------------
    '***************  Directory Variables  ********
    '-----------------------------------------------
    Public Invoice_Directory As String
    Public Override_Exchange_Rate As String

    Public Sales_Order_Inventory_Default As String
    Public Secondary_Currency_Feature As String
    Public Config_Secondary_Currency_Label As String
    Public Application_Location As String
    Public Split_Charges As String
    Public Inventory_Add_Deduct_Maintenance As String
    Public Repair_SMS_Automatic As String
    Public Currency_Control As String
    Public Sales_VAT_Calculations As String
    Public VAT_Type As String
    Public Single_Product As String
    Public Repairs_Automatic_Supp_Gold_Calc As String
    Public Production_Multiple_QTY_Handling As String
    Public Images_Location As String
    Public Repair_Tag_Print_Automatic As String
    Public Barcode_Label_Repairs As String
    Public Inventory_PO_Secondary_Currency As String
    ''' <summary>
    ''' Diamond_PO_Other1 to Diamond_PO_Other7, Other1_Control to Other7_Control, and Other1 to
    ''' Other4 are three separate sets of fields. The shared digits do not link them.
    ''' </summary>
    Public Diamond_PO_Other1 As String
    Public Diamond_PO_Other2 As String
    Public Diamond_PO_Other3 As String
    Public Diamond_PO_Other4 As String
    Public Diamond_PO_Other5 As String
    Public Diamond_PO_Other6 As String
    Public Diamond_PO_Other7 As String
    Public Config_Main_Gold_Fund_Type As String
    Public Barcode_Print_Mode As String
    Public Barcode_Print_From As String
    Public Print_External As String
    Public Print_External_Location As String
    Public Default_Sales_Source As String
    ''' <summary>
    ''' Main_Image_X_Axis, Main_Image_Y_Axis, Main_Image_Width and Main_Image_Height are text.
    ''' Building a Point or Size needs them as Integers, so CInt("120") gives 120 and a Nothing
    ''' value gives 0.
    ''' </summary>
    Public Main_Image_X_Axis As String
    Public Main_Image_Y_Axis As String
    Public Service_Management_Module_Name As String
    Public Default_Client_Country As String
    Public Allow_Zero_Gold_Prduction As String
    Public Quote_Management As String
    Public PO_Cost_To_Supplier As String
    Public Gold_Ounce_Selling_Uplift As String
    Public Gold_Ounce_Buying_Downlift As String
    Public Gold_Ounce_Uplift As String
    Public Gold_Ounce_Downlift As String
    Public Sync_Website_Qty As String
    Public Bill_Repairs As String
    Public Invoice_Contain_Multiple_Warehouses As String
    Public Load_Grid_After_Inventory_Maintenance As String
    Public SMS_Body_Production_Order As String
    Public Google_Drive As String
    Public Config_MDF As String
    Public Config_LDF As String
    Public USB_Drive As String
    Public Config_Source As String
    Public Certificate_No_Layout As String
    Public Supplier_Default_Currency As String
    Public Sales_Clients_Supplier As String
    Public Skip_Bill As String
    Public Supplier_Image_Directory As String
    Public Row_Template_Height As String
    Public Service_Module As String
    Public Menu_Ready_Made_Gold_Label As String
    Public Menu_Ready_Made_Gold_Predefined As String
    Public Menu_Ready_Made_Diamond As String
    Public Other1 As String
    Public Other2 As String
    Public Other3 As String
    Public Other4 As String
    Public Repair_Order_Creation_Notification_Template As String
    Public Special_Order_Creation_Notification_Template As String
    Public RFID_Sales_Connector As String
    Public Automatic_idle_Logout As String
    Public Sync_Website_Price As String
    ''' <summary>
    ''' Each *_Control name from Gold_Ounce_Control through import_icon_Control is its own
    ''' independent String, and each starts as Nothing.
    ''' </summary>
    Public Gold_Ounce_Control As String
    Public Price_Per_Gram_18K_Control As String
    Public Ref_Number_Control As String
    Public Category_Control As String
    Public Qty_Control As String
    Public Description_Control As String
    Public Color_Control As String
    Public Size_Control As String
    Public Collection_Control As String
    Public Location_Control As String
    Public Item_Group_Control As String
    Public Origin_Control As String
    Public Brand_Control As String
    Public Loss_Percentage_A_Control As String
    Public Labor_Gram_A_Cost_Control As String
    Public Labor_Gram_A_Selling_Control As String
    Public External_Reference_Control As String
    Public External_URL_Control As String
    Public Remarks_Control As String
    Public Tagged_Weight_A_Control As String
    Public Tagged_Weight_B_Control As String
    Public Equivalent_Gold_18K_Control As String
    Public Equivalent_Silver_952_Control As String
    Public Equivalent_Platinum_Control As String
    Public Cost_Raw_Material_Control As String
    Public Stones_Control As String
    Public Polish_Control As String
    Public Settings_Control As String
    Public Overall_Cost_Control As String
    Public Labor_Control As String
    Public Other1_Control As String
    Public Other2_Control As String
    Public Other3_Control As String
    Public Other4_Control As String
    Public Other5_Control As String
    Public Other6_Control As String
    Public Other7_Control As String
    Public Shopify_Icon_Control As String
    Public Image1_Control As String
    Public Technical_Image_Control As String
    Public Margin_Percentage_Inc_Control As String
    Public Default_Disc_Control As String
    Public Appraisal_Valuation_Details_Control As String
    Public Purpose_For_Valuation_Remarks_Control As String
    Public Total_Carats_Control As String
    Public Stones_Selling_Control As String
    Public Labor_Selling_Control As String
    Public Overall_Selling_Control As String
    Public Total_Cost_Control As String
    Public Total_Stones_Control As String
    Public Total_Services_Control As String
    Public T_Selling_Control As String
    Public Total_Qty_Control As String
    Public Fixed_Cost_Price_Control As String
    Public Fixed_Selling_Price_Control As String
    Public Stone_Other_Details_Control As String
    Public Gold_Control As String
    Public Hide_Weight_Gold_On_Label_Control As String
    Public Hide_Price_On_Label_Control As String
    Public Label_Template2_Control As String
    Public Print_Data_Sheet_Control As String
    ''' <summary>
    ''' stock_type_Control and import_icon_Control are written in lower case, but VB ignores case,
    ''' so Stock_Type_Control refers to the same field. The private Stock_Type field is a different
    ''' member.
    ''' </summary>
    Public stock_type_Control As String
    Public import_icon_Control As String
    Public Main_Image As String
    Public Main_Image_Width As String
    Public Main_Image_Height As String
    Public Business_Name As String
    Public Crystal_Report_Directory As String
    Public Barcode_Label_Return As String
    Public Polish_Image_Directory As String
    Public Polish_Module As String
    Public Settings_Module As String
    Public Production_Module As String
    Public Export_CSV_Directory As String
    Public User_Directory As String
    Public Special_Order_Directory As String
    Public Settings_Image_Directory As String
    ''' <summary>
    ''' Server and Instance are separate from the earlier Server_NAME and Instance_Name. Assigning
    ''' one pair leaves the other pair as it was.
    ''' </summary>
    Public Server As String
    Public Instance As String
    Public Polish_Label As String
    Public Manufacturing_Order_Directory As String
    Public Single_Tag As String
    Public Diamond_PO_Gold_Tag_Display As String
    Public Diamond_PO_Stones_Tag_Display As String
    Public Diamond_PO_Stones_Tag_Show_Specs As String
    Public Diamond_PO_Stones_Tag_Show_Stones As String
    Public Diamond_PO_Stones_Tag_Show_Prefix As String
    Public Print_Double_Invoice As String
    Public Diamond_PO_Gold_Tag_Prefix_Display As String
    Public Diamond_PO_Stones_Tag_Prefix As String
    Public Diamond_PO_CT_Tag_Prefix As String
    Public Print_Invoice_A4 As String
    Public Print_Invoice As String
    Public Barcode_Label As String
    Public Barcode_Label_Stone As String
    Public Barcode_Label_Diamond As String
    Public Barcode_Label_Diamond2 As String
    Public Barcode_Label_Production As String
    Public Production_Order_Directory As String
    Public Repair_Order_Directory As String
    Public PO_Directory As String
    Public Stones_Directory As String
    Public Monture_Directory As String
    Public Stock_Directory As String
    Public Client_Vouchers_Extra_Copy As String
    '-----------------------------------------------------
    '********* Theme Variables ***************
    '-----------------------------------------------------
    Public Bts_CB_Mouse_Over_Back_Color As String
    ''' <summary>
    ''' The Bts_CB_ group stores font and colors as text. Building a Font means converting
    ''' Bts_CB_Font_Size to a Single and combining Bold and Italic into FontStyle flags, for example
    ''' FontStyle.Bold Or FontStyle.Italic when both are set. The color strings need a conversion
    ''' such as ColorTranslator.FromHtml or Color.FromName.
    ''' </summary>
    Public Bts_CB_Font As String
    Public Bts_CB_Bold As String
    Public Bts_CB_Italic As String
    Public Bts_CB_Font_Size As String
    Public Bts_CB_ForeColor As String
    Public Bts_CB_BackColor As String
    '********************************************************
    '****************** Label Reading Blue *****************
    '********************************************************
    Public L_RB_Font As String
    ''' <summary>
    ''' The L_RB_, T_ and M_ groups repeat the same six settings, each as its own String: font name,
    ''' bold, italic, size, fore color and back color. Bts_CB_ has those six plus a mouse-over back
    ''' color.
    ''' </summary>
    Public L_RB_Bold As String
    Public L_RB_Italic As String
    Public L_RB_Font_Size As String
    Public L_RB_ForeColor As String
    Public L_RB_BackColor As String
    '**************************************************************
    '*********************TextBox ******************************
    '*************************************************************
    Public T_Font As String
    Public T_Bold As String
    Public T_Italic As String
    Public T_Font_Size As String
    Public T_ForeColor As String
    Public T_BackColor As String
    '*************************************************
    '*********************ComboBox********************
    Public M_Font As String
    Public M_Bold As String
    Public M_Italic As String
    Public M_Font_Size As String
    Public M_ForeColor As String
    Public M_BackColor As String
    '*************************************************
    '*********************Form*******************
    Public Frm_BackColor As String
    '**********************************************************
    '****************** Layout Template ************************
    '**********************************************************
    Public Layout_Template_ID As String
    ''' <summary>
    ''' This single declaration makes both Directory and File_Name Strings. Inside Frm_Main the
    ''' field Directory hides System.IO.Directory, so a call such as Exists must be written as
    ''' System.IO.Directory.Exists here.
    ''' </summary>
    Public Directory, File_Name As String
End Class
