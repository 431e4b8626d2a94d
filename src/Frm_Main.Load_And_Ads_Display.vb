' Prepares the main form when it loads and runs a rotating ad display. The Load handler reads the
' connection string and counter from the app config. It then loads printer and serial-port
' settings, tax rates, license flags and the user's allowed warehouses from SQL Server through the
' shared con, cmd, adp and sql fields, opening and closing the connection around each fill. Next
' it shows, hides, enables or renames menu items and buttons from feature flags held as strings
' such as "1"/"0" and "ON"/"OFF". A timer steps imageIndex through imageList, and DisplayImage
' puts the current image and title on screen.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Newtonsoft.Json.Linq
Imports System.Data.SqlClient
Imports System.Drawing.Printing.PrintDocument
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing.Printing
Imports System.Management
Imports System.Net.NetworkInformation
Imports DevExpress.XtraEditors
Imports System.Management.Instrumentation
Imports System.ComponentModel
Imports System.Web.Script.Serialization
Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Later steps depend on earlier ones. The connection string must be set before the first
    ''' query, the config loaders must run before their flags are tested, and some visibility
    ''' settings below overwrite earlier ones.
    ''' </summary>
    Private Sub Frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In VB a Nothing string compares equal to "", so an unset language also falls back to
        ' "en" before the form is translated.
        If Default_Language = "" Then
            Default_Language = "en"
        End If
        SwitchLanguage(Me, Default_Language)

        SetHoverLanguage(Default_Language_Hover)
        ApplyHoverTranslations(Me)

        ' Hides the login form, stops its capture and resets give_access before any data is
        ' loaded. A fresh SqlConnection replaces whatever con held before.
        Frm_Login.Visible = False
        Frm_Login.Stop_Capture()
        give_access = 0
        con = New SqlConnection

        'Main_panel
        P_Main.AutoScroll = False
        ' Turning AutoScroll off before disabling and zeroing the horizontal bar, then back on,
        ' leaves the panel with vertical scrolling only.
        P_Main.HorizontalScroll.Enabled = False
        P_Main.HorizontalScroll.Visible = False
        P_Main.HorizontalScroll.Maximum = 0
        P_Main.AutoScroll = True

        P1.Height = 45
        P2.Height = 45
        P3.Height = 45
        P4.Height = 45
        P5.Height = 722


        ' Counter, read next from the same app config, selects the rows used from Setup_Printers
        ' and License below.
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Get("Connectionstring")

        Counter = System.Configuration.ConfigurationSettings.AppSettings.Get("Counter")
        Sender_ID = Sender_ID

        Load_Gold_Rates()
        MI_Special_Access.Visible = False
        ' sql is a shared field, so this query is what it holds when Load_Daily_Management runs.
        sql = " select operation_day,max(order_ID)FROM operation_day where status='0' group by operation_day"
        Load_Daily_Management()
        sql = " select orders_1,orders_2,Cashier,Barcode_Printer,COM_PORT,Camera 
            , BaudRate, DataBits, Parity, StopBits, Handshake
        FROM Setup_Printers where counter=@Counter "

        cmd = New SqlClient.SqlCommand(sql, con)
        ' If(Counter, "") sends an empty string in place of Nothing when the config has no Counter
        ' key.
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DS_Companies As New DataTable
        con.Open()
        ' Each query here follows the same pattern: open the shared connection, run it, fill a new
        ' DataTable, then close before the next query reuses con.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS_Companies)
        con.Close()
        ' DG_TEMP is only a reader here. Item(column, row) reads row 0, so the first six values
        ' rely on the column order of the SELECT above.
        DG_TEMP.DataSource = DS_Companies
        ' If no printer row exists for the counter, the first read throws and the empty Catch
        ' leaves every printer and serial global unchanged. A failure partway keeps the values
        ' already assigned.
        Try
            PRINTER_ORDERS_1 = DG_TEMP.Item(0, 0).Value.ToString
            PRINTER_ORDERS_2 = DG_TEMP.Item(1, 0).Value.ToString
            PRINTER_CASHIER = DG_TEMP.Item(2, 0).Value.ToString
            BARCODE_PRINTER = DG_TEMP.Item(3, 0).Value.ToString
            COM_PORT = DG_TEMP.Item(4, 0).Value.ToString
            Default_Camera = DG_TEMP.Item(5, 0).Value.ToString
            BaudRate = DG_TEMP.Item("BaudRate", 0).Value.ToString
            DataBits = DG_TEMP.Item("DataBits", 0).Value.ToString
            Parity = DG_TEMP.Item("Parity", 0).Value.ToString
            ' An empty or unknown parity is taken as None for every port, not as Mark.
            If Parity <> "Even" And Parity <> "Odd" And Parity <> "Space" And Parity <> "Mark" Then Parity = "None"
            StopBits = DG_TEMP.Item("StopBits", 0).Value.ToString
            ' SerialPort refuses StopBits.None, so a stored None is taken as one stop bit for every port.
            If StopBits = "None" Then StopBits = "One"
            Handshake = DG_TEMP.Item("Handshake", 0).Value.ToString
        Catch
        End Try
        ' Sorting by ID descending puts the newest tax row at index 0, and only that row is read.
        sql = " select State_Tax,Excise_Tax,Additional_Tax FROM Setup_Taxes order by ID Desc "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim DS_Tax As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DS_Tax)
        con.Close()
        DG_TEMP.DataSource = DS_Tax
        ' With an empty Setup_Taxes table the reads throw and the three tax globals keep their
        ' earlier values.
        Try
            STATE_TAX = DG_TEMP.Item(0, 0).Value.ToString
            EXCISE_TAX = DG_TEMP.Item(1, 0).Value.ToString
            ADDITIONAL_TAX = DG_TEMP.Item(2, 0).Value.ToString
        Catch
        End Try
        Load_VELTENIX_Config()
        Load_VELTENIX_App_Config()
        ' VB names are case-insensitive, so BUSINESS_NAME here and Business_Name further down are
        ' the same variable, filled by the config loaders just above.
        Soft_Name = BUSINESS_NAME
        L_Soft_Name.Text = BUSINESS_NAME
        Load_VELTENIX_Controls_Config()
        Load_VELTENIX_Layout_Config()
        ' Each of the three custom setup menu items is shown, with its stored name as the caption,
        ' only when that name is non-empty.
        If Other1 <> "" Then
            MI_Setup_Other1.Visible = True
            MI_Setup_Other1.Text = Other1
        Else
            MI_Setup_Other1.Visible = False
        End If
        If Other2 <> "" Then
            MI_Setup_Other2.Visible = True
            MI_Setup_Other2.Text = Other2
        Else
            MI_Setup_Other2.Visible = False
        End If
        If Other3 <> "" Then
            MI_Setup_Other3.Visible = True
            MI_Setup_Other3.Text = Other3
        Else
            MI_Setup_Other3.Visible = False
        End If
        Try

            Service_Management_Name = Service_Management_Module_Name
            ' Upper-cases the first character and lower-cases the rest, so "POLISH" becomes
            ' "Polish". An empty or Nothing name throws, and the catch keeps the raw value
            ' assigned on the line before. The captions below then show just their fixed suffix,
            ' for example " Orders".
            Service_Management_Name = Char.ToUpper(Service_Management_Name(0)) & Service_Management_Name.Substring(1).ToLower()
        Catch
        End Try

        B_Polish.Text = Service_Management_Name & " Orders"
        B_Polish_Pending_Orders.Text = Service_Management_Name & " Pending Orders"
        MI_Polish.Text = Service_Management_Name
        PolishOrdersToolStripMenuItem.Text = Service_Management_Name & " Orders"
        RePrintPolishOrderToolStripMenuItem.Text = "Re-Print " & Service_Management_Name & " Orders"
        MI_Setup_Polish.Text = Service_Management_Name & " Orders Setup"
        MI_Reports_Polish.Text = Service_Management_Name & " Reports"
        PolishReportToolStripMenuItem.Text = Service_Management_Name & " Orders Report"
        PolishReturnsToolStripMenuItem.Text = Service_Management_Name & " Returns Report"
        Server_Name = Server
        Instance_Name = Instance
        Try
            ' If the flag cannot be read as a Boolean, the Catch also sets the secondary currency
            ' label to "-".
            If Secondary_Currency_Feature = False Then
                Secondary_Currency_Label = "-"
            End If
        Catch

            Secondary_Currency_Label = "-"
        End Try

        If Service_Module = "1" Then
            MI_Services.Visible = True
        Else
            MI_Services.Visible = False
        End If
        If Quote_Management = "1" Then
            MI_SETUP_QUOTE.Visible = True
        Else
            MI_SETUP_QUOTE.Visible = False
        End If

        If Future_Payments_Reminder = "1" Then
            MI_Operations_PaymentReminders.Visible = True
            L_Payment_Reminders.Visible = True
        Else
            MI_Operations_PaymentReminders.Visible = False
            L_Payment_Reminders.Visible = False
        End If
        If Retrieve_Rappaport_Price_Automatically = "1" Then
            RefreshRappaportRecordsToolStripMenuItem.Visible = True
        Else
            RefreshRappaportRecordsToolStripMenuItem.Visible = False
        End If
        If Payroll_Module = "1" Then
            MI_Setup_Payroll_Type.Visible = True
            MI_Operations_Payroll.Visible = True
        Else
            MI_Setup_Payroll_Type.Visible = False
            MI_Operations_Payroll.Visible = False
        End If

        ' Only at this one resolution is the name label moved to a fixed spot. Other resolutions
        ' keep its designer position.
        If Screen_Resolution = "1024x768" Then
            L_Soft_Name.Location = New Point(617, 270)
        End If
        ' One hard-coded business name repurposes the wholesale button as an online management
        ' button. Its wholesale menu item is then left at its designer visibility.
        If Business_Name = "Northgate Gem House" Then
            B_WholeSale.Visible = True
            B_WholeSale.Text = "ONLINE MANAGEMENT"
        Else
            If WholeSale_Transactions = "1" Then
                B_WholeSale.Visible = True
                MI_WholeSale_Transactions.Visible = True
            Else
                B_WholeSale.Visible = False
                MI_WholeSale_Transactions.Visible = False
            End If


        End If

        If Manufacturing_Model = "1" Then
            ManufacturingToolStripMenuItem.Visible = True
            ManufacturingOrdersToolStripMenuItem.Visible = True
            B_Manufacturing.Visible = True
        Else
            ManufacturingToolStripMenuItem.Visible = False
            ManufacturingOrdersToolStripMenuItem.Visible = False
            B_Manufacturing.Visible = False
        End If
        If Sales_Clients_Supplier = "1" Then
            MI_Operations_SalesPerClientSupplierManagementToolStripMenuItem.Visible = True
        Else
            MI_Operations_SalesPerClientSupplierManagementToolStripMenuItem.Visible = False
        End If
        ' Only these three profiles see bulk price update and the admin portal. The comparison is
        ' exact and case-sensitive.
        If User_Profile = "Admin" Or User_Profile = "CEO" Or User_Profile = "CTO" Then
            MI_HELP_BULK_PRICE_UPDATE.Visible = True
            MI_Admin_Portal.Visible = True
        Else
            MI_HELP_BULK_PRICE_UPDATE.Visible = False
            MI_Admin_Portal.Visible = False
        End If
        Crystal_Report = Crystal_REPORT_Directory
        If LAYAWAY_MANAGEMENT = "1" Then
            B_LAYAWAY_MANAGEMENT.Visible = True
        Else
            B_LAYAWAY_MANAGEMENT.Visible = False
        End If
        If Customer_360.Trim = "1" Then
            BP_360.Visible = True
        Else
            BP_360.Visible = False
        End If
        If Appraisal_Feature.Trim = "1" Then
            MI_Appraisal.Visible = True
            AppraisalValuationsReportToolStripMenuItem.Visible = True
        Else
            MI_Appraisal.Visible = False
            AppraisalValuationsReportToolStripMenuItem.Visible = False
        End If

        If Show_Main_Screen_Detailed_Search.Trim = "1" Then
            B_Main_Detailed_Search.Visible = True
        Else
            B_Main_Detailed_Search.Visible = False
        End If
        If DIAMOND_ITEMS_STONE_DETAILS_FLAG.Trim = "1" Then
            MI_Inventory_Item_Details.Visible = True
        Else
            MI_Inventory_Item_Details.Visible = False
        End If
        If Sales_Simulation.Trim = "1" Then
            B_SALES_SIMULATION.Visible = True
            MI_Setup_Sales_Simulation.Visible = True
            MI_Operations_Sales_Sales_Simulation.Visible = True
        Else
            B_SALES_SIMULATION.Visible = False
            MI_Setup_Sales_Simulation.Visible = False
            MI_Operations_Sales_Sales_Simulation.Visible = False
        End If
        ' Set before the query so that a failed license lookup leaves the XML writer off, while
        ' Dynamic_Warehouse keeps its previous value.
        RV_XML_WRITER = "0"
        Try
            sql = " select Dynamic_Warehouse,  RV_XML_Writer 
                FROM License where counter=@Counter "

            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DS_License As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS_License)
            con.Close()
            Try
                Dynamic_Warehouse = DS_License.Rows(0).ItemArray(0).ToString.Trim
                RV_XML_WRITER = DS_License.Rows(0).ItemArray(1).ToString.Trim
            Catch
            End Try
        Catch
            ' Closing in the outer Catch stops a failure after Open from leaving con open.
            ' Otherwise the next con.Open below would throw, because the connection is already
            ' open.
            Try
                con.Close()
            Catch
            End Try
        End Try
        If Website_Integration.Trim = "1" Then
            MI_Operations_Shopify.Visible = True
            MI_Operations_Shopify.Text = Website_Integration_Type
            MI_Website_Import_Sales_From_Website.Text = "Import Sales From " & Website_Integration_Type
        Else
            MI_Operations_Shopify.Visible = False
        End If

        ' The SUPPORT login sees every warehouse not marked deleted. Other users get the union of
        ' four sources with duplicates removed.
        If Frm_Login.T_USER.Text = "SUPPORT" Then
            sql = " SELECT  SW.ID,SW.Warehouse          
            FROM Setup_Warehouses SW WHERE  SW.Delete_Flag='0'    "
        Else
            ' The four sources are the user's own Warehouse column when it is not 'ALL', the
            ' User_Warehouses mappings, the default warehouse (its ID is NULL if no live warehouse
            ' has that name), and every warehouse when the user's Warehouse is 'ALL'. Example: a
            ' user with warehouse A, a mapping to B and default A gives A, B, A, which DISTINCT
            ' turns into A and B.
            sql = "
SELECT DISTINCT TEMP.ID, TEMP.WAREHOUSE
FROM (
       SELECT SW.ID, SW.Warehouse
    FROM Setup_Warehouses SW
    WHERE SW.Delete_Flag = '0'
    AND EXISTS (
        SELECT 1 
        FROM Users U 
        WHERE U.Delete_Flag = '0' 
        AND U.User_Name = @UserName 
        AND U.Warehouse <> 'ALL'
        AND SW.WAREHOUSE IN (
            SELECT WAREHOUSE FROM USERS U2 
            WHERE U2.User_Name = @UserName
        )
    )

    UNION ALL

  
    SELECT SW.ID, SW.Warehouse
    FROM Setup_Warehouses SW
    JOIN User_Warehouses UW ON SW.ID = UW.W_ID
    JOIN Users U ON U.ID = UW.U_ID
    WHERE UW.Delete_Flag = '0' 
    AND SW.Delete_Flag = '0' 
    AND U.User_Name = @UserName

    UNION ALL

   
    SELECT (SELECT id FROM setup_warehouses WHERE warehouse = @DefaultWarehouse and delete_Flag='0'), @DefaultWarehouse

  
    UNION ALL

    SELECT SW.ID, SW.Warehouse
    FROM Setup_Warehouses SW
    WHERE SW.Delete_Flag = '0'
    AND EXISTS (
        SELECT 1 
        FROM Users U 
        WHERE U.Delete_Flag = '0' 
        AND U.User_Name = @UserName 
        AND U.Warehouse = 'ALL'
    )
) AS TEMP
"
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@UserName", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@DefaultWarehouse", If(Default_Warehouse, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fills the shared DS_User_Warehouses table rather than a local one, so the result is
        ' visible outside this handler.
        adp.Fill(DS_User_Warehouses)
        con.Close()
        If Inventory_Warehouses = "1" Then
            MI_Setup_Warehouses.Visible = True
            MI_Warehouse_Fund_Statement.Visible = True
            MI_Inventory_Transfers.Visible = True
        Else
            MI_Setup_Warehouses.Visible = False
            MI_Warehouse_Fund_Statement.Visible = False

            MI_Inventory_Transfers.Visible = False
        End If
        Retrieve_Profile()
        ' The gold chart image depends on the main currency. Any currency other than these three
        ' uses the chart in the Else branch.
        If Main_Currency_Label = "EUR" Then
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_euoz_2.gif"
        ElseIf Main_Currency_Label = "AUD" Then
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_auoz_2.gif"
        ElseIf Main_Currency_Label = "GBP" Then
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_bpoz_2.gif"
        Else
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_usoz_2.gif"
        End If

        Me.Text = Me.Text & " -> Welcome: " & Frm_Login.T_USER.Text
        ' Builds the final window title from the assembly version, the login name and the address
        ' returned by GetWifiIPv4.
        Me.Text = "BrimeLia - " & String.Format("Version {0}", My.Application.Info.Version.ToString()) & " - Welcome: " & Frm_Login.T_USER.Text & " - IP Address: " & GetWifiIPv4()

        If Gen_Show_Cost_Price = "ON" Then
            L_Cost_Price_Main.Visible = True
            T_Cost_Price.Visible = True
            L_Cost_Price_Sec.Visible = True
            T_Cost_Price_Sec.Visible = True
        Else
            L_Cost_Price_Main.Visible = False
            T_Cost_Price.Visible = False
            L_Cost_Price_Sec.Visible = False
            T_Cost_Price_Sec.Visible = False
        End If
        ' Size and position come from stored strings through CType. A missing file or a
        ' non-numeric width, height or coordinate throws, and the Catch hides the image panel.
        Try
            If Main_Image <> "" Then
                P_Main_Image.Visible = True
                P_Main_Image.BackgroundImage = Image.FromFile(Main_Image)

                P_Main_Image.Size = New Size(CType(Main_Image_Width, Integer), CType(Main_Image_Height, Integer))

                P_Main_Image.Location = New Point(CType(Main_Image_X_Axis, Integer), CType(Main_Image_Y_Axis, Integer))
            Else
                P_Main_Image.Visible = False
            End If
        Catch
            P_Main_Image.Visible = False
        End Try

        ' This only hides the quotation item; when Quotation is "1" its visibility is left as it
        ' is.
        If Quotation <> "1" Then
            MI_Operations_Quotation.Visible = False
        End If


        ' Consignment wins when both features are on. In quotation mode the consignment buttons
        ' are reused with quotation captions, while the consignment menu items keep whatever
        ' visibility they already had.
        If Consignment = "1" And OP_Consignment = "ON" Then
            MI_Operations_Consignment.Visible = True
            B_Consignment_New.Visible = True
            B_Consignment_Open.Visible = True
            B_Consignment_Actions.Visible = True
            MI_Reports_Inventory_Consignment_Inventory.Visible = True
            ToolStripConsignment.Visible = True
        ElseIf Quotation = "1" And Op_Quotation = "ON" Then
            B_Consignment_New.Visible = True
            B_Consignment_Open.Visible = True
            B_Consignment_Actions.Visible = True
            B_Consignment_New.Text = "Quotation New"
            B_Consignment_Open.Text = "Quotation Open Orders"
            B_Consignment_Actions.Text = "Quotation Open Actions"
        Else
            MI_Operations_Consignment.Visible = False
            B_Consignment_New.Visible = False
            B_Consignment_Open.Visible = False
            B_Consignment_Actions.Visible = False
            MI_Reports_Inventory_Consignment_Inventory.Visible = False
            ToolStripConsignment.Visible = False
        End If


        If Daily_Summary_Transactions = "1" Then
            B_Daily_Transactions.Visible = True
        Else
            B_Daily_Transactions.Visible = False
        End If
        If Diamonds_Inventory_Filter_By_Ounce = "1" Then
            MI_Diamonds_Inv_By_Ounce.Visible = True
        Else
            MI_Diamonds_Inv_By_Ounce.Visible = False
        End If

        If Inventory_Validation = "1" Then
            MI_Operations_Inventory_Validation.Visible = True
        Else
            MI_Operations_Inventory_Validation.Visible = False
        End If

        ' The special-order buttons are disabled rather than hidden, so they stay visible but
        ' cannot be clicked.
        If Special_Order = "1" Then
            B_Special_Orders_Management.Enabled = True
            MI_Special_Order.Visible = True
            MI_Revoke_Special_Order.Visible = True
            B_Special_Orders_Reports.Enabled = True
        Else
            B_Special_Orders_Management.Enabled = False
            MI_Special_Order.Visible = False
            MI_Revoke_Special_Order.Visible = False
            B_Special_Orders_Reports.Enabled = False
        End If
        If Polish_Module = "1" Then
            B_Polish.Enabled = True
            B_Polish_Pending_Orders.Enabled = True

            MI_Setup_Polish.Visible = True
            MI_Reports_Polish.Visible = True
            MI_Polish.Visible = True
        Else
            B_Polish.Enabled = False
            B_Polish_Pending_Orders.Enabled = False
            MI_Setup_Polish.Visible = False
            MI_Reports_Polish.Visible = False
            MI_Polish.Visible = False
        End If

        ' Each flag is compared with "0" exactly, so an empty or unexpected value in any of them
        ' keeps the factory button and P4 section visible.
        If Polish_Module = "0" And Special_Order = "0" And Settings_Module = "0" And Manufacturing_Model = "0" Then
            B_Factory_Operations.Visible = False
            P4.Visible = False
        Else
            B_Factory_Operations.Visible = True
        End If
        ' This block sets B_Polish_Pending_Orders again and undoes the Polish block's choice. The
        ' check after it re-enables the button when either module is on.
        If Settings_Module = "1" Then
            B_Settings.Enabled = True
            B_Polish_Pending_Orders.Enabled = True

            MI_Setup_Settings.Visible = True
            MI_Setting.Visible = True
            MI_Reports_Settings_Order.Visible = True
        Else
            B_Settings.Enabled = False
            B_Polish_Pending_Orders.Enabled = False
            MI_Setup_Settings.Visible = False
            MI_Setting.Visible = False
            MI_Reports_Settings_Order.Visible = False
        End If
        If Settings_Module = "1" Or Polish_Module = "1" Then
            B_Polish_Pending_Orders.Enabled = True
        End If

        ' These four access checks only hide items on "0". Any other value leaves the designer
        ' visibility untouched.
        If Access_Gold_Inventory = "0" Then
            MI_New_Inv_Gold.Visible = False
            MI_Inv_Maintenance_Gold.Visible = False

        End If
        If Access_Gems_Inventory = "0" Then
            MI_New_Inv_Gems.Visible = False
            MI_Inv_Maintenance_Gems.Visible = False
        End If

        If Access_Diamond_Inventory = "0" Then
            MI_New_Inv_Diamonds.Visible = False
            MI_Inv_Maintenance_Diamonds_Predefined_Price.Visible = False
        End If
        If Access_Gold_Predefined_Price_Inventory = "0" Then
            MI_New_Inv_Gold_Predefined_Price.Visible = False
            MI_Inv_Maintenance_Gold_Predefined_Price.Visible = False
        End If
        If WholeSales_RV = "1" Then
            B_WHOLESALES_RV.Visible = True
        Else
            B_WHOLESALES_RV.Visible = False
        End If
        ' Captions are set whether or not the items were hidden above, so the labels are right if
        ' the items are shown later.
        MI_New_Inv_Gold.Text = "New " & Menu_Ready_Made_Gold_Label
        MI_Inv_Maintenance_Gold.Text = Menu_Ready_Made_Gold_Label & " Maintenance"
        MI_New_Inv_Diamonds.Text = "New " & Menu_Ready_Made_Diamond
        MI_Inv_Maintenance_Diamonds_Predefined_Price.Text = Menu_Ready_Made_Diamond & " Maintenance"
        MI_New_Inv_Gold_Predefined_Price.Text = "New " & Menu_Ready_Made_Gold_Predefined
        MI_Inv_Maintenance_Gold_Predefined_Price.Text = Menu_Ready_Made_Gold_Predefined & " Maintenance"
        MI_Setup_Other1.Text = Other1
        MI_Setup_Other2.Text = Other2
        MI_Setup_Other3.Text = Other3
        Load_Orders_Counter()


        ' Scale connectivity is checked after the serial settings are loaded, because those
        ' settings were read from the Setup_Printers row earlier.
        Check_Scale_Connectivity()
        If Xero_Integration = "1" Then
        End If
        Me.AutoScroll = True
        If Frm_Login.T_USER.Text = "SUPPORT" Then
            MI_Maintenance.Visible = True
        Else
            MI_Maintenance.Visible = False
        End If
        RetrieveAdsAsync()
        ' Must run after the layaway check above, since it overrides that check and hides the
        ' button whenever cash receipts and payments are OFF.
        If Gen_Cash_RV_PV = "OFF" Then
            B_LAYAWAY_MANAGEMENT.Visible = False
        End If

        ' Set after all settings and visibility have been applied, so it marks the end of the load
        ' work.
        Load_Form_Finished = "1"
        If Rep_Funds = "ON" Then
            MI_Tools_Funds.Visible = True
        Else
            MI_Tools_Funds.Visible = False
        End If
        If Schedule_Sales_Message = "1" Then
            L_Scheduled_Messages.Visible = True
        Else
            L_Scheduled_Messages.Visible = False
        End If

        ' Opens the extended services screen beside the main form only when that flag is exactly
        ' "1".
        If Services_Extended_Screen = "1" Then
            Frm_Operations_Polish_Order_Extended_Screen.Show()
        End If
    End Sub
    ''' <summary>
    ''' Only a ping reply with Success counts as online. Any exception, such as no network or a
    ''' failed name lookup, returns False instead of reaching the caller.
    ''' </summary>
    Private Function IsInternetAvailable() As Boolean
        Try
            Dim pinger As New Ping()
            Dim reply As PingReply = pinger.Send("www.google.com")
            Return reply.Status = IPStatus.Success
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Does nothing when imageList is empty. Otherwise it assumes imageIndex is within range, which
    ''' the timer's Mod keeps true.
    ''' </summary>
    Private Sub DisplayImage()
        If imageList.Count > 0 Then
            PB_Ads.BackgroundImage = imageList(imageIndex).Image
            PB_Ads.BackgroundImageLayout = ImageLayout.Zoom
            T_Ad.Text = imageList(imageIndex).Title
        End If
    End Sub
    Private Sub ImageTimer_Tick(sender As Object, e As EventArgs) Handles ImageTimer.Tick
        Try
            ' Mod wraps the index: with 3 ads, index 2 becomes (2 + 1) Mod 3 = 0. With an empty
            ' list, Integer Mod by zero throws DivideByZeroException, and the Catch skips the
            ' tick.
            imageIndex = (imageIndex + 1) Mod imageList.Count
            DisplayImage()
        Catch
        End Try
    End Sub
End Class
