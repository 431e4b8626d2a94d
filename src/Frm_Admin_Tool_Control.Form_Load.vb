' Loads the administrator settings screen by copying the configuration values held on Frm_Main
' into this form's toggles, text boxes and combo boxes. Most flags are strings, and a toggle is
' checked only when its value equals "1". Two lookup lists are filled from the database:
' production descriptions from Setup_Prod_Description and non-deleted warehouses from
' Setup_warehouses. Both queries share the form's connection, command and adapter, and each closes
' the connection in a Finally block. UpdateStatuses runs last, after every control holds its
' loaded value.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form

    ''' <summary>
    ''' Runs once when the form loads. Every control value set here comes from Frm_Main or from the
    ''' two queries; nothing is written back to Frm_Main or the database in this handler.
    ''' </summary>
    Private Sub Frm_Admin_Tool_Control_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' These three helpers receive the form itself and run before any setting is loaded.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' A fresh SqlConnection is created on each load and assigned to the form's con, which both
        ' queries below reuse.
        con = New SqlConnection
        ' AppSettings.Get(0) reads the first appSettings entry by position rather than by key, so
        ' the connection string must stay first in the configuration file.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        ' Each flag follows the same rule: the stored string is trimmed and compared with "1", so
        ' " 1 " checks the toggle, while "0", "", "true" or "Y" leave it unchecked.
        If Frm_Main.Diamond_PO_Stone_Details_Auto_Add.Trim = "1" Then
            TG_Diamond_PO_Stone_Details_Auto_Add.Checked = True
        Else
            TG_Diamond_PO_Stone_Details_Auto_Add.Checked = False
        End If

        ' The setting and control names differ here: Replace_Sales_Description_By_Category drives
        ' TG_Replace_Description_Category.
        If Frm_Main.Replace_Sales_Description_By_Category.Trim = "1" Then
            TG_Replace_Description_Category.Checked = True
        Else
            TG_Replace_Description_Category.Checked = False
        End If

        ' Numeric and text settings are copied into text boxes exactly as stored, with no parsing,
        ' formatting or range check.
        T_Diamond_PO_Margin_Profit_Default.Text = Frm_Main.Diamond_PO_Margin_Profit_Default

        If Frm_Main.Customer_360.Trim = "1" Then
            TG_Customer_360.Checked = True
        Else
            TG_Customer_360.Checked = False
        End If

        If Frm_Main.Show_Diamond_PO_Weight_B.Trim = "1" Then
            TG_Show_Diamond_PO_Weight_B.Checked = True
        Else
            TG_Show_Diamond_PO_Weight_B.Checked = False
        End If

        If Frm_Main.Gold_Purchase_Auto_Checked_Receipt.Trim = "1" Then
            TG_Gold_Purchase_Auto_Checked_Receipt.Checked = True
        Else
            TG_Gold_Purchase_Auto_Checked_Receipt.Checked = False
        End If

        If Frm_Main.Show_Gold_Details_Data_Sheet.Trim = "1" Then
            TG_Show_Gold_Details_Data_Sheet.Checked = True
        Else
            TG_Show_Gold_Details_Data_Sheet.Checked = False
        End If

        ' The setting Show_Main_Screen_Detailed_Search is shown by TG_Main_Screen_Details_Search,
        ' which has a different name.
        If Frm_Main.Show_Main_Screen_Detailed_Search.Trim = "1" Then
            TG_Main_Screen_Details_Search.Checked = True
        Else
            TG_Main_Screen_Details_Search.Checked = False
        End If

        If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
            TG_Secondary_Currency_PO_Auto_Check.Checked = True
        Else
            TG_Secondary_Currency_PO_Auto_Check.Checked = False
        End If

        If Frm_Main.Item_Group_Mandatory.Trim = "1" Then
            TG_Item_Group_Mandatory.Checked = True
        Else
            TG_Item_Group_Mandatory.Checked = False
        End If

        If Frm_Main.Loyalty_Points.Trim = "1" Then
            TG_Loyalty_Points.Checked = True
        Else
            TG_Loyalty_Points.Checked = False
        End If

        If Frm_Main.Inventory_Validation_Skip_Scanned_Item.Trim = "1" Then
            TG_Inventory_Validation_Skip_Scanned_Item.Checked = True
        Else
            TG_Inventory_Validation_Skip_Scanned_Item.Checked = False
        End If

        ' The control is named for PO gold calculations, but it reflects the setting
        ' Automatic_Skip_Calculations.
        If Frm_Main.Automatic_Skip_Calculations.Trim = "1" Then
            TG_PO_Skip_Gold_Calculations.Checked = True
        Else
            TG_PO_Skip_Gold_Calculations.Checked = False
        End If


        ' Prod_Module2_Convert_995 maps to the abbreviated control TG_ProdMod2Convert995.
        If Frm_Main.Prod_Module2_Convert_995.Trim = "1" Then
            TG_ProdMod2Convert995.Checked = True
        Else
            TG_ProdMod2Convert995.Checked = False
        End If


        If Frm_Main.Gold_Purchase_To_Stock.Trim = "1" Then
            TG_Gold_Purchase_To_Stock.Checked = True
        Else
            TG_Gold_Purchase_To_Stock.Checked = False
        End If

        ' Sell_Stone_Per_Piece is displayed by TG_Sell_Stone_By_PC_Auto.
        If Frm_Main.Sell_Stone_Per_Piece.Trim = "1" Then
            TG_Sell_Stone_By_PC_Auto.Checked = True
        Else
            TG_Sell_Stone_By_PC_Auto.Checked = False
        End If

        If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim = "1" Then
            TG_Secondary_Currency_Warehouse_Funds.Checked = True
        Else
            TG_Secondary_Currency_Warehouse_Funds.Checked = False
        End If

        If Frm_Main.Compress_Images.Trim = "1" Then
            TG_Compress_Images.Checked = True
        Else
            TG_Compress_Images.Checked = False
        End If

        If Frm_Main.Mobile_Mandatory.Trim = "1" Then
            TG_Mobile_Mandatory.Checked = True
        Else
            TG_Mobile_Mandatory.Checked = False
        End If

        If Frm_Main.Invoice_Extra_Layout.Trim = "1" Then
            TG_Invoice_Extra_Layout.Checked = True
        Else
            TG_Invoice_Extra_Layout.Checked = False
        End If

        If Frm_Main.Gold_Weight_Validation.Trim = "1" Then
            TG_Gold_Weight_Validation.Checked = True
        Else
            TG_Gold_Weight_Validation.Checked = False
        End If

        If Frm_Main.Diamond_PO_Virtual_Cost.Trim = "1" Then
            TG_Diamond_PO_Virtual_Cost.Checked = True
        Else
            TG_Diamond_PO_Virtual_Cost.Checked = False
        End If

        If Frm_Main.Override_Selling_Price_Per_Gram.Trim = "1" Then
            TG_Override_Selling_Price_Per_Gram.Checked = True
        Else
            TG_Override_Selling_Price_Per_Gram.Checked = False
        End If

        If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
            TG_Show_Weight_Gold_Sales_Invoice.Checked = True
        Else
            TG_Show_Weight_Gold_Sales_Invoice.Checked = False
        End If

        If Frm_Main.Sales_Description_With_Color_Size.Trim = "1" Then
            TG_Sales_Description_With_Color_Size.Checked = True
        Else
            TG_Sales_Description_With_Color_Size.Checked = False
        End If

        If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" Then
            TG_Group_Stones_Label_Certificate_By_Type.Checked = True
        Else
            TG_Group_Stones_Label_Certificate_By_Type.Checked = False
        End If

        ' This toggle and the one above are loaded independently, so both can appear checked; this
        ' handler enforces no relation between them.
        If Frm_Main.Group_Stones_Label_Certificate_By_Type_Only.Trim = "1" Then
            TG_Group_Stones_Label_Certificate_By_Type_Only.Checked = True
        Else
            TG_Group_Stones_Label_Certificate_By_Type_Only.Checked = False
        End If

        If Frm_Main.TAX_Control_At_Sales_Order.Trim = "1" Then
            TG_TAX_Control_At_Sales_Order.Checked = True
        Else
            TG_TAX_Control_At_Sales_Order.Checked = False
        End If

        ' The SMS templates are placed into the text boxes verbatim, so any placeholders inside
        ' them stay unchanged.
        T_SALES_SMS_TEMPLATE.Text = Frm_Main.Sales_SMS_Template
        T_Bday_SMS_Template.Text = Frm_Main.Bday_SMS_Template
        T_Repair_Order_SMS_Template.Text = Frm_Main.Repair_Order_SMS_Template

        T_Special_Order_SMS_Template.Text = Frm_Main.Special_Order_SMS_Template
        T_Secondary_Currency_PO_Labor_Increase.Text = Frm_Main.Secondary_Currency_PO_Labor_Increase
        T_Allowed_Flat_Discount_Sales_Order_Gold.Text = Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold
        T_Diamond_PO_Virtual_Cost_Percentage.Text = Frm_Main.Diamond_PO_Virtual_Cost_Percentage

        ' The SLA type is set through Text rather than SelectedIndex, so the stored string is
        ' shown even if it does not match a list item.
        CB_SLA_TYPE.Text = Frm_Main.SLA_Type
        T_SLA_Repairs.Text = Frm_Main.Repairs_SLA
        T_SLA_Production.Text = Frm_Main.Production_SLA

        ' Sales_Price_Gram_Purity is copied as a raw string, like the other numeric fields.
        T_Sales_Price_Gram_Purity.Text = Frm_Main.Sales_Price_Gram_Purity

        If Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then
            TG_Gems_Purchase_Price_Per_Carat_Only.Checked = True
        Else
            TG_Gems_Purchase_Price_Per_Carat_Only.Checked = False
        End If

        If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
            TG_Dynamic_Print_Layouts.Checked = True
        Else
            TG_Dynamic_Print_Layouts.Checked = False
        End If

        If Frm_Main.Production_IN_OUT_Auto_Print_Slip.Trim = "1" Then
            TG_Production_IN_OUT_Auto_Print_Slip.Checked = True
        Else
            TG_Production_IN_OUT_Auto_Print_Slip.Checked = False
        End If

        If Frm_Main.Transfer_Branch_Auto_Add.Trim = "1" Then
            TG_Transfer_Branch_Auto_Add.Checked = True
        Else
            TG_Transfer_Branch_Auto_Add.Checked = False
        End If

        If Frm_Main.Production_IN_OUT_Enable_Transfer_Between_Suppliers.Trim = "1" Then
            TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Checked = True
        Else
            TG_Production_IN_OUT_Enable_Transfer_Between_Suppliers.Checked = False
        End If


        If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Then
            TG_Sales_Gold_Set_Labor_Per_Gram.Checked = True
        Else
            TG_Sales_Gold_Set_Labor_Per_Gram.Checked = False
        End If

        If Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
            TG_Sales_Gold_Set_Labor_Per_Gram_All.Checked = True
        Else
            TG_Sales_Gold_Set_Labor_Per_Gram_All.Checked = False
        End If

        If Frm_Main.Group_Sales_By_Description.Trim = "1" Then
            TG_Group_Sales_By_Description.Checked = True
        Else
            TG_Group_Sales_By_Description.Checked = False
        End If

        If Frm_Main.Group_Stones_By_Name.Trim = "1" Then
            TG_Group_Stones_By_Name.Checked = True
        Else
            TG_Group_Stones_By_Name.Checked = False
        End If

        If Frm_Main.Sell_Certified_Stones_Rap_Net_Price.Trim = "1" Then
            TG_Sell_Certified_Stones_Rap_Net_Price.Checked = True
        Else
            TG_Sell_Certified_Stones_Rap_Net_Price.Checked = False
        End If

        If Frm_Main.Weight_Before_Production_Loss_Control.Trim = "1" Then
            TG_Weight_Before_Production_Loss_Control.Checked = True
        Else
            TG_Weight_Before_Production_Loss_Control.Checked = False
        End If

        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control.Trim = "1" Then
            TG_Diamond_PO_Stone_Details_Cost_Control.Checked = True
        Else
            TG_Diamond_PO_Stone_Details_Cost_Control.Checked = False
        End If

        If Frm_Main.Diamond_PO_Stone_Details_Cost_Control_Default.Trim = "1" Then
            TG_Diamond_PO_Stone_Details_Cost_Control_Default.Checked = True
        Else
            TG_Diamond_PO_Stone_Details_Cost_Control_Default.Checked = False
        End If

        If Frm_Main.LAYAWAY_MANAGEMENT.Trim = "1" Then
            TG_LAYAWAY_MANAGEMENT.Checked = True
        Else
            TG_LAYAWAY_MANAGEMENT.Checked = False
        End If

        If Frm_Main.Gems_PO_Disable_Discount.Trim = "1" Then
            TG_Gems_PO_Disable_Discount.Checked = True
        Else
            TG_Gems_PO_Disable_Discount.Checked = False
        End If

        If Frm_Main.Inventory_Add_Keep_Stock_Type.Trim = "1" Then
            TG_Inventory_Add_Keep_Stock_Type.Checked = True
        Else
            TG_Inventory_Add_Keep_Stock_Type.Checked = False
        End If

        If Frm_Main.Sales_Popups.Trim = "1" Then
            TG_Sales_Popups.Checked = True
        Else
            TG_Sales_Popups.Checked = False
        End If

        If Frm_Main.Unique_External.Trim = "1" Then
            TG_Unique_External.Checked = True
        Else
            TG_Unique_External.Checked = False
        End If

        If Frm_Main.Warehouse_Funds_View.Trim = "1" Then
            TG_Warehouse_Funds_View.Checked = True
        Else
            TG_Warehouse_Funds_View.Checked = False
        End If

        ' Gets each production description with its barcode and Gems_Inventory column, sorted
        ' alphabetically. The result feeds the default production description combo box.
        sql = "Select Description,Barcode,Gems_Inventory " & vbCrLf &
            "        FROM Setup_Prod_Description  " & vbCrLf &
            "            Order by Description asc "
        ' cmd and adp are form-level and are overwritten here, then again for the warehouse query.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtS As New DataTable
        ' The connection is opened inside the Try, so the Finally always closes it even when the
        ' query fails. The exception itself still propagates and stops the rest of the load.
        Try
            con.Open()
            ' ExecuteNonQuery runs the SELECT and discards its result. Fill then runs it again on
            ' the open connection and leaves the connection open, which is why the Finally closes
            ' it.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtS)
        Finally
            con.Close()
        End Try
        ' Binding the DataTable makes the combo box list one item per row.
        CB_DEFAULT_PRODUCTION_DESCRIPTION.DataSource = dtS
        ' Columns(name).ToString() returns the column name, so the display member is "Description"
        ' and the value member is "Barcode".
        CB_DEFAULT_PRODUCTION_DESCRIPTION.DisplayMember = dtS.Columns("Description").ToString()
        CB_DEFAULT_PRODUCTION_DESCRIPTION.ValueMember = dtS.Columns("Barcode").ToString()
        ' Clearing the selection after binding stops the first row from staying selected by
        ' default.
        CB_DEFAULT_PRODUCTION_DESCRIPTION.SelectedIndex = -1
        ' The saved description text is applied afterwards, so the box shows the stored default
        ' rather than whichever row sorted first.
        CB_DEFAULT_PRODUCTION_DESCRIPTION.Text = Frm_Main.Default_Production_Description

        T_Client_RV_995_Purity_Downlift_Value.Text = Frm_Main.Client_RV_995_Purity_Downlift_Value

        ' The purchase purity values for 14K through 24K are shown as stored strings, one text box
        ' per karat.
        T_Gold_Purchase_Purity_14K.Text = Frm_Main.Gold_Purchase_Purity_14K
        T_Gold_Purchase_Purity_18K.Text = Frm_Main.Gold_Purchase_Purity_18K
        T_Gold_Purchase_Purity_21K.Text = Frm_Main.Gold_Purchase_Purity_21K
        T_Gold_Purchase_Purity_22K.Text = Frm_Main.Gold_Purchase_Purity_22K
        T_Gold_Purchase_Purity_24K.Text = Frm_Main.Gold_Purchase_Purity_24K

        ' Unlike the flags above, this comparison does not trim, so only an exact "1" checks the
        ' toggle and " 1" leaves it unchecked. The same exact match applies to every flag through
        ' Link_Supplier_Client.
        If Frm_Main.Cash_Payment_Non_Zero_Balance = "1" Then
            TG_Cash_Payment_Non_Zero_Balance.Checked = True
        Else
            TG_Cash_Payment_Non_Zero_Balance.Checked = False
        End If

        If Frm_Main.Sales_Discount_On_Total = "1" Then
            TG_Sales_Discount_On_Total.Checked = True
        Else
            TG_Sales_Discount_On_Total.Checked = False
        End If

        If Frm_Main.Push_Item_To_Website = "1" Then
            TG_Push_Item_To_Website.Checked = True
        Else
            TG_Push_Item_To_Website.Checked = False
        End If

        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "1" Then
            TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Checked = True
        Else
            TG_Skip_Sales_Margin_Profit_Money_Selling_Price.Checked = False
        End If

        If Frm_Main.Apply_Grouping_On_Apprisal = "1" Then
            TG_Apply_Grouping_On_Apprisal.Checked = True
        Else
            TG_Apply_Grouping_On_Apprisal.Checked = False
        End If

        If Frm_Main.End_Day_Sales_Report = "1" Then
            TG_End_Day_Sales_Report.Checked = True
        Else
            TG_End_Day_Sales_Report.Checked = False
        End If

        If Frm_Main.End_Day_Dashboard = "1" Then
            TG_End_Day_Dashboard.Checked = True
        Else
            TG_End_Day_Dashboard.Checked = False
        End If

        If Frm_Main.End_Day_Summary = "1" Then
            TG_End_Day_Summary.Checked = True
        Else
            TG_End_Day_Summary.Checked = False
        End If

        If Frm_Main.End_Day_Dates_References = "1" Then
            TG_End_Day_Dates_References.Checked = True
        Else
            TG_End_Day_Dates_References.Checked = False
        End If

        If Frm_Main.Link_Supplier_Client = "1" Then
            TG_Link_Supplier_Client.Checked = True
        Else
            TG_Link_Supplier_Client.Checked = False
        End If

        ' On_Account_Label is free text copied straight into its box.
        T_On_Account_Label.Text = Frm_Main.On_Account_Label

        ' The five Gems_Inventory_B values and the three Invoice_Print_B values below map one to
        ' one onto numbered text boxes.
        T_Gems_Inventory_B1.Text = Frm_Main.Gems_Inventory_B1
        T_Gems_Inventory_B2.Text = Frm_Main.Gems_Inventory_B2
        T_Gems_Inventory_B3.Text = Frm_Main.Gems_Inventory_B3
        T_Gems_Inventory_B4.Text = Frm_Main.Gems_Inventory_B4
        T_Gems_Inventory_B5.Text = Frm_Main.Gems_Inventory_B5

        T_Invoice_Print_B1.Text = Frm_Main.Invoice_Print_B1
        T_Invoice_Print_B2.Text = Frm_Main.Invoice_Print_B2
        T_Invoice_Print_B3.Text = Frm_Main.Invoice_Print_B3

        ' The list is cleared before refilling, so the warehouses are never added twice if this
        ' code runs again.
        CB_Warehouse.Items.Clear()
        ' Only warehouses with Delete_Flag '0' are listed, in alphabetical order. Unlike the
        ' description box, this one is filled item by item rather than bound to a DataTable.
        sql = " select Warehouse FROM Setup_warehouses Where Delete_Flag='0' Order by Warehouse asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is set to 360 seconds for this query only; the description query keeps the
        ' command's default.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable
        ' Here Open is called before the Try, so a failed Open never reaches the Finally, and the
        ' exception ends the load.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The Do...Loop Until tests its condition after the first pass. With 3 rows it adds
        ' indexes 0, 1 and 2 and stops when Counter reaches 3. With 0 rows, dt.Rows(0) throws on
        ' the first pass, the empty Catch swallows it, and the list stays empty.
        Try
            Dim Counter = 0
            Do
                ' ItemArray(0) is the Warehouse column, the only column the query selects, so each
                ' item is a plain warehouse name.
                CB_Warehouse.Items.Add(dt.Rows(Counter).ItemArray(0).ToString)
                Counter = Counter + 1
            Loop Until Counter = dt.Rows.Count
        Catch ex As Exception
        End Try

        ' The flags from here to Dashboard_Default_Warehouse_Auto use the exact "1" match without
        ' Trim, except the two Trim checks at Sales_Source_Mandatory and Show_Warehouse_Accounts.
        If Frm_Main.Gems_Maintenance_Automatic_Rapnet = "1" Then
            TG_Gems_Maintenance_Automatic_Rapnet.Checked = True
        Else
            TG_Gems_Maintenance_Automatic_Rapnet.Checked = False
        End If

        If Frm_Main.Barcode_Print_Cut_Prefix = "1" Then
            TG_Barcode_Print_Cut_Prefix.Checked = True
        Else
            TG_Barcode_Print_Cut_Prefix.Checked = False
        End If

        ' The stone-detail sort text for barcode printing is shown exactly as stored.
        T_Barcode_Print_Stone_Details_Order_By.Text = Frm_Main.Barcode_Print_Stone_Details_Order_By

        ' These two flags go back to trimming before the compare.
        If Frm_Main.Sales_Source_Mandatory.Trim = "1" Then
            TG_Sales_Source_Mandatory.Checked = True
        Else
            TG_Sales_Source_Mandatory.Checked = False
        End If

        If Frm_Main.Show_Warehouse_Accounts.Trim = "1" Then
            TG_Show_Warehouse_Accounts.Checked = True
        Else
            TG_Show_Warehouse_Accounts.Checked = False
        End If

        ' The selling uplift and buying downlift are separate settings from the plain uplift and
        ' downlift below, and each is shown in its own box.
        T_Gold_Ounce_Selling_Uplift.Text = Frm_Main.Gold_Ounce_Selling_Uplift
        T_Gold_Ounce_Buying_Downlift.Text = Frm_Main.Gold_Ounce_Buying_Downlift

        T_Gold_Ounce_Uplift.Text = Frm_Main.Gold_Ounce_Uplift
        T_Gold_Ounce_Downlift.Text = Frm_Main.Gold_Ounce_Downlift

        ' The day count is copied as text, and the toggle that enables scheduled messages is
        ' loaded separately below.
        T_Schedule_Sales_Message_Days.Text = Frm_Main.Schedule_Sales_Message_Days

        ' From here to Client_Anniversary_List, every flag is again compared without Trim.
        If Frm_Main.Invoice_Year_Prefix = "1" Then
            TG_Invoice_Year_Prefix.Checked = True
        Else
            TG_Invoice_Year_Prefix.Checked = False
        End If

        ' The manual and automatic WhatsApp invoice toggles are loaded independently of each
        ' other.
        If Frm_Main.Whatsapp_Invoice = "1" Then
            TG_Whatsapp_Invoice.Checked = True
        Else
            TG_Whatsapp_Invoice.Checked = False
        End If

        If Frm_Main.Schedule_Sales_Message = "1" Then
            TG_Schedule_Sales_Message.Checked = True
        Else
            TG_Schedule_Sales_Message.Checked = False
        End If

        If Frm_Main.Whatsapp_Invoice_Automatic = "1" Then
            TG_Whatsapp_Invoice_Automatic.Checked = True
        Else
            TG_Whatsapp_Invoice_Automatic.Checked = False
        End If


        ' Each remaining toggle mirrors its own Frm_Main setting, and the toggles are set without
        ' regard to one another.
        If Frm_Main.Dashboard_Default_Warehouse_Auto = "1" Then
            TG_Dashboard_Default_Warehouse_Auto.Checked = True
        Else
            TG_Dashboard_Default_Warehouse_Auto.Checked = False
        End If

        If Frm_Main.Gems_Sales_Grid_View = "1" Then
            TG_Gems_Sales_Grid_View.Checked = True
        Else
            TG_Gems_Sales_Grid_View.Checked = False
        End If

        If Frm_Main.Color_Size_Quotation = "1" Then
            TG_Color_Size_Quotation.Checked = True
        Else
            TG_Color_Size_Quotation.Checked = False
        End If

        If Frm_Main.Add_Warehouse_On_Common_Forms = "1" Then
            TG_Add_Warehouse_On_Common_Forms.Checked = True
        Else
            TG_Add_Warehouse_On_Common_Forms.Checked = False
        End If

        If Frm_Main.Website_Sell_To_Source_Warehouse = "1" Then
            TG_Website_Sell_To_Source_Warehouse.Checked = True
        Else
            TG_Website_Sell_To_Source_Warehouse.Checked = False
        End If

        If Frm_Main.Client_Secondary_List = "1" Then
            TG_Client_Secondary_List.Checked = True
        Else
            TG_Client_Secondary_List.Checked = False
        End If

        If Frm_Main.Client_Anniversary_List = "1" Then
            TG_Client_Anniversary_List.Checked = True
        Else
            TG_Client_Anniversary_List.Checked = False
        End If

        ' Called last, after every toggle, text box and list has been filled, so it sees the fully
        ' loaded state of the form.
        UpdateStatuses()
    End Sub

End Class
