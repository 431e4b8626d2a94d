' Prepares the quotation order form when it opens. It applies language and layout, then reads
' settings held on Frm_Main to show, hide, check or relabel controls. It fills the location,
' category and source lists from setup tables, then branches on Receiver. "New Order" writes an
' empty header row in Quotation_Main and then either opens the item lookup or, for repair and
' remodel orders, sells one service item and may save it at once as a credit order. "Open
' Existing" and "Report" load the client's contact details, balance and order lines; "Report" also
' locks editing. Every query shares the form-level con, cmd, adp and sql fields, and con is opened
' and closed around each one.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.ApplicationServices
Imports QRCoder
Imports Seagull.BarTender.Print
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Quotation_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Translation runs first, so the layout and hover steps work on controls that already
        ' carry their translated text.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The currency list is filled on every load; only these four currencies are added here.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.LBP))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.AED))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.QR))
        con = New SqlConnection

        ' Get(0) reads the appSettings entry by position, not by key, so the connection string
        ' must stay the first entry in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Rates are refreshed before the price-per-gram block below reads
        ' Frm_Main.Gold_Selling_18K, so the override price uses current rates.
        Frm_Main.Load_Gold_Rates()
        'Load Option Setup
        If Frm_Main.Whatsapp_Invoice_Automatic = "1" Then
            ' The visibility check that follows runs after this one, so when the WhatsApp invoice
            ' feature is off the box ends up hidden and unchecked even if automatic sending is on.
            CB_Send_Whatsapp.Checked = True
        Else
            CB_Send_Whatsapp.Checked = False
        End If
        If Frm_Main.Whatsapp_Invoice = "1" Then
            CB_Send_Whatsapp.Visible = True
        Else
            CB_Send_Whatsapp.Visible = False
            CB_Send_Whatsapp.Checked = False
        End If
        'Button Print Labels
        If Frm_Main.On_Account_Label <> "" Then
            B_Credit_Order.Text = Frm_Main.On_Account_Label
        End If
        If Frm_Main.Invoice_Print_B1 <> "" Then
            CB_Print_A4.Text = Frm_Main.Invoice_Print_B1
        End If
        If Frm_Main.Invoice_Print_B2 <> "" Then
            CB_Invoice_Template2.Text = Frm_Main.Invoice_Print_B2
        End If
        If Frm_Main.Invoice_Print_B3 <> "" Then
            CB_Invoice_Template3.Text = Frm_Main.Invoice_Print_B3
        End If
        ' Some flags are trimmed before comparing and others are not; an untrimmed flag must be
        ' exactly "1" to count as on.
        If Frm_Main.TAX_Control_At_Sales_Order.Trim = "1" Then
            CB_Stop_Sales_TAX.Visible = True
        Else
            CB_Stop_Sales_TAX.Visible = False
            CB_Stop_Sales_TAX.Checked = False
        End If
        If Frm_Main.Sales_Discount_On_Total = "1" Then
            P_Discount_On_Total.Visible = True
        Else
            P_Discount_On_Total.Visible = False
        End If

        If Frm_Main.Override_Selling_Price_Per_Gram.Trim = "1" Then
            L_Gold_Price_Per_Gram.Visible = True
            T_Gold_Price_Per_Gram.Visible = True
            Dim Selling_18K As String = Frm_Main.Gold_Selling_18K
            Dim Price_Per_Gram As String = Frm_Main.Sales_Price_Gram_Purity
            ' The label shows the configured purity, while the text box holds the price for that
            ' purity.
            L_Gold_Price_Per_Gram.Text = "Gold Price Per Gram Purity: " & Frm_Main.Sales_Price_Gram_Purity
            ' The 18K selling price is scaled by purity over 750, the purity of 18K gold. Example:
            ' a price of 60 at purity 999 gives 60 * 999 / 750 = 79.92.
            T_Gold_Price_Per_Gram.Text = Math.Round((Frm_Main.Gold_Selling_18K * Frm_Main.Sales_Price_Gram_Purity) / 750, 2)
        Else
            L_Gold_Price_Per_Gram.Visible = False
            T_Gold_Price_Per_Gram.Visible = False
        End If

        ' Day, order-day, shift and counter ids are copied once at load; the header insert and the
        ' order-number query below use these copies.
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter

        If Frm_Main.Invoice_Extra_Layout = "1" Then
            P_Extra_Invoice_Layout.Visible = True
        Else
            P_Extra_Invoice_Layout.Visible = False
        End If

        ' Load Grid Header
        Load_Grid_H()
        If Frm_Main.Split_Charges <> "1" Then
            CB_Split_Charges.Checked = False
            CB_Split_Charges.Visible = False
        Else
            CB_Split_Charges.Visible = True
        End If

        If Frm_Main.AutoPrint_Appraisal_Price.Trim = "1" Then
            CB_Include_Price.Checked = True
        End If
        If Frm_Main.Send_SMS_Auto.Trim = "1" Then
            CB_Send_SMS.Checked = True
        Else
            CB_Send_SMS.Checked = False
        End If
        If Frm_Main.Print_Invoice = "1" Then
            CB_Print_Invoice_Receipt.Checked = True
        Else
            CB_Print_Invoice_Receipt.Checked = False
        End If
        If Frm_Main.Print_Invoice_A4 = "1" Then
            CB_Print_A4.Checked = True
        Else
            CB_Print_A4.Checked = False
        End If
        If Frm_Main.Gold_Purchase_Auto.Trim = "1" Then
            CB_Gold_Purchase.Checked = True
        Else
            CB_Gold_Purchase.Checked = False
        End If
        ' Any template value other than the two named ones, including an empty one, falls back to
        ' "Invoice Details".
        If Frm_Main.Send_SMS_Sales_Template = "Total Balance" Then
            SMS_Template = "Total Balance"
        ElseIf Frm_Main.Send_SMS_Sales_Template = "Informative" Then
            SMS_Template = "Informative"
        Else
            SMS_Template = "Invoice Details"
        End If
        If Frm_Main.Print_Certificate.Trim = "1" Then
            P_Certificate.Visible = True
        Else
            P_Certificate.Visible = False
        End If
        ' The button is disabled only when all three hold: sales discount setting not "1",
        ' exceeding the allowed discount "OFF", and no admin approval.
        If Frm_Main.Set_Discount_Sales_Enabled <> "1" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
            B_Set_Discount.Enabled = False
        Else
            B_Set_Discount.Enabled = True
        End If
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
            ' DropDown lets the user type any warehouse name; DropDownList limits the choice to
            ' the bound user warehouses.
            CB_Warehouse.DropDownStyle = ComboBoxStyle.DropDown
        Else
            CB_Warehouse.DropDownStyle = ComboBoxStyle.DropDownList
        End If
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Items is cleared before binding, because a combo box cannot take a DataSource while it
        ' still holds manually added items.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        ' Setting Text selects the default warehouse when it is among the bound rows.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString()
        ' Location 
        CB_Location.Items.Clear()
        ' Only locations not flagged as deleted are listed, in alphabetical order.
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The results go through the hidden grid, and the combo box is filled from its cells.
        DG_Temp.DataSource = dt
        Try
            ' The loop adds row i before it tests, and it stops once i reaches Rows.Count - 1, so
            ' the grid's last row is never read. With 6 grid rows, rows 0 to 4 are added. Any
            ' exception, such as a null cell, ends the filling silently through the empty Catch.
            Dim i As Integer = 0
            Do
                CB_Location.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
        ' SECONDARY CURRENCY
        If Frm_Main.Secondary_Currency_Feature.Trim = "1" Then
            L_Price_Secondary.Visible = True
            T_Price_Secondary.Visible = True
            L_Price_Secondary.Text = "Price " & Frm_Main.Secondary_Currency_Label
        Else
            L_Price_Secondary.Visible = False
            T_Price_Secondary.Visible = False
        End If
        L_Total.Text = "TOTAL " & Frm_Main.Main_Currency_Label
        L_REMAINING.Text = "REMAINING " & Frm_Main.Main_Currency_Label

        If Frm_Main.Sales_VAT_Calculations = "1" Then
            L_VAT.Visible = True
            T_Total_VAT.Visible = True
            L_Total_TTC.Visible = True
            T_Total_TTC.Visible = True
            L_Price_TTC.Visible = True
            T_Price_TTC.Visible = True
        Else
            L_VAT.Visible = False
            T_Total_VAT.Visible = False
            L_Total_TTC.Visible = False
            T_Total_TTC.Visible = False
            L_Price_TTC.Visible = False
            T_Price_TTC.Visible = False
        End If

        CB_S_Category.Items.Clear()
        ' Categories get the same deleted-flag filter and the same fill-through-grid pattern as
        ' locations.
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_DROP.DataSource = dt1
        Try
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
        ' Sources are listed with no delete filter, and items are appended to CB_Source without
        ' clearing it first.
        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_DROP.DataSource = dt2
        Try
            Dim i As Integer = 0
            Do
                CB_Source.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
        ' The Gems radio button is chosen only when the setting is exactly "Gems" after trimming;
        ' any other value selects Jewelry.
        If Frm_Main.Sales_Order_Inventory_Default.Trim = "Gems" Then RB_Gems_Inventory.Checked = True Else RB_Jewelry_Inventory.Checked = True
        ' CHANGE DG DIMENSION
        If Frm_Main.Screen_Resolution = "1024x768" Then
            ' These fixed sizes and positions apply only to a 1024x768 setting; the description
            ' panel is hidden to make room.
            DG_Details.Width = 519
            DG_Details.Location = New Point(10, 420)
            DG_Main.Width = 900
            P_Discount.Location = New Point(530, 415)
            P_Buttons.Location = New Point(772, 405)
            L_Total.Location = New Point(388, 374)
            T_Total.Location = New Point(478, 374)
            P_Description.Visible = False
            L_Total_Qty.Location = New Point(700, 374)
        End If
        ' NEW ORDER
        If Receiver = "New Order" Then
            ' This number is provisional and only fills the label; the insert below takes the
            ' maximum again and stores its own value.
            sql = " Select max(O_ID) from Quotation_Main
            where Operation_Day = @Operation_Day 
            and Operation_Day_Order_Id = @Operation_Day_Order_ID "
            cmd = New SqlCommand(sql, con)
            ' If() replaces Nothing with an empty string, because ADO.NET treats a parameter whose
            ' value is Nothing as not supplied and the query fails.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            DG_Temp.DataSource = dt4

            Try
                ' DBNull from an empty day converts to "", which maps to 1. Otherwise the maximum
                ' is incremented: a maximum of 7 gives 8. Any conversion failure also falls back
                ' to 1.
                O_ID = DG_Temp.Item(0, 0).Value.ToString()
                If O_ID = "" Or O_ID = "0" Then
                    O_ID = "1"
                Else
                    O_ID = CInt(O_ID) + 1
                End If

            Catch
                O_ID = "1"
            End Try
            L_Order_Number.Text = "ORDER#" & O_ID
            Entry_date = Now
            ' The header row is written before any item exists. Its totals, status, payment,
            ' delete and I_ID fields all start at '0'.
            ' The number is taken again inside the insert, under a held lock, so two counters opening
            ' an order at once cannot both take the same maximum.
            sql = " Insert into Quotation_Main (Remarks,Shopify_Order_Name,Shopify_Order_Id,warehouse,O_Id,O_Date,O_Status,Subtotal,Discount,Total,Operation_Day,Operation_Day_Order_ID, Shift_ID,I_ID,Payment_Flag,Delete_Flag,Counter,Employee) select @Remarks, @Shopify_Order_Name, @Shopify_Order_Id, @Warehouse, isnull(max(O_ID), 0) + 1, @O_Date,'0','0','0','0', @Operation_Day, @Operation_Day_Order_ID, @Shift_ID,'0','0','0', @Counter, @Employee from Quotation_Main with (updlock, holdlock) where Operation_Day = @Operation_Day and Operation_Day_Order_Id = @Operation_Day_Order_ID
            select O_ID from Quotation_Main where ID = scope_identity() "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
            cmd.Parameters.AddWithValue("@Shopify_Order_Name", If(Shopify_Order_Name, ""))
            cmd.Parameters.AddWithValue("@Shopify_Order_Id", If(Shopify_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@O_Date", If(Entry_date, ""))
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            ' ExecuteScalar returns the first column of the first result set, which here is the
            ' second select's O_ID. scope_identity() limits that select to the row this insert
            ' created.
            O_ID = cmd.ExecuteScalar().ToString()
            con.Close()
            ' The label is rewritten with the stored number, which can differ from the provisional
            ' one when another counter inserted in between.
            L_Order_Number.Text = "ORDER#" & O_ID
            '*********REPAIR ORDER PUSH ITEM
            'IF REPAIR FLAG=1 OR REMODEL FLAG=1 OR CUSTOM REMODEL FLAG=2 (On Sales Order Recall )
            If Repair_Order_Flag <> "1" And Order_Return_Flag <> "1" And Remodel_Order_Flag <> "1" And Remodel_Order_Flag <> "2" Then
                ' Ordinary new orders open the lookup form so the user can pick stock items;
                ' repair, remodel and return orders skip it.
                Frm_LookUp.Receiver = "Sales New"
                Frm_LookUp.Show()
            End If
            If Repair_Order_Flag = "1" Or Remodel_Order_Flag = "1" Or Remodel_Order_Flag = "2" Then
                ' Repair and remodel work is sold as one service line with no stock id. The
                ' barcode text tags the kind of work.
                Stock_Id = 0
                If Repair_Order_Flag = "1" Then
                    Barcode = "Repair"
                ElseIf Remodel_Order_Flag = "1" Then
                    Barcode = "Remodel"
                ElseIf Remodel_Order_Flag = "2" Then
                    Barcode = "Custom"
                Else
                    Barcode = ""
                End If

                ' The invoice remarks become the service line's description and are then cleared,
                ' so the same text is not saved again as invoice remarks.
                Stock_Description = T_INVOICE_REMARKS.Text
                T_INVOICE_REMARKS.Clear()
                If Repair_Order_Flag = "1" Then
                    ' Cost and selling totals are read straight from the open repair or remodel
                    ' form, so that form must still be loaded when this one opens.
                    Cost_Price = Frm_Operations_Repair_Order.T_Total_Cost_Price.Text
                    Price = Frm_Operations_Repair_Order.T_Total_Selling_Price.Text
                ElseIf Remodel_Order_Flag = "1" Or Remodel_Order_Flag = "2" Then
                    Cost_Price = Frm_Operations_Remodel.T_Total_Cost_Price.Text
                    Price = Frm_Operations_Remodel.T_Total_Selling_Price.Text
                End If
                If CB_Stop_Sales_TAX.Checked = True Then
                    ' With sales tax stopped, the service line is priced with 0% VAT.
                    VAT_Percentage = "0"
                End If


                Service_Item_Flag = "1"
                Sell_Service()
                ' The barcode is cleared after the sale so the tag does not carry over to items
                ' added later.
                Barcode = ""
                If Repair_Push_Sales_Flag <> "1" And Remodel_Push_Sales_Flag <> "1" Then
                    ' Unless the order is pushed to sales, it is saved at once as a credit order
                    ' and the form closes, without the user seeing the order.
                    Payment_Type = "CREDIT ORDER"
                    Save_Invoice()
                    Me.Close()
                End If
            Else
                ' Orders that are not repair or remodel get the default source, unless the source
                ' is mandatory and must be chosen by hand.
                If Frm_Main.Sales_Source_Mandatory <> "1" Then CB_Source.Text = Frm_Main.Default_Sales_Source
            End If
        ElseIf Receiver = "Open Existing" Then
            sql = "Select account_balance,Mobile2,Address,State,Town,PostCode 
            from clients where id = @C_ID "
            cmd = New SqlCommand(sql, con)
            ' The client row must exist: Rows(0) below is read with no check, so a missing client
            ' raises an exception during load.
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            MOF = dt3.Rows(0)("Mobile2").ToString
            Address = dt3.Rows(0)("Address").ToString
            ' Each non-empty part is appended on its own line. Example: Address "A", an empty
            ' State, Town "B" and PostCode "C" give "A", "B" and "C" on three lines.
            If dt3.Rows(0)("State").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("State").ToString
            End If
            If dt3.Rows(0)("Town").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("Town").ToString
            End If
            If dt3.Rows(0)("PostCode").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("PostCode").ToString
            End If
            ' Item 0 is account_balance, the first column in the select.
            L_Balance.Text = "BALANCE " & Frm_Main.Main_Currency_Label & " " & dt3.Rows(0).ItemArray(0).ToString
            L_Order_Number.Text = "ORDER#" & O_ID
            ' GRID
            Load_Order_Items()
        ElseIf Receiver = "Report" Then
            sql = "Select account_balance,Mobile2,Address,State,Town,PostCode from clients where id = @C_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            MOF = dt3.Rows(0)("Mobile2").ToString
            Address = dt3.Rows(0)("Address").ToString
            If dt3.Rows(0)("State").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("State").ToString
            End If
            If dt3.Rows(0)("Town").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("Town").ToString
            End If
            If dt3.Rows(0)("PostCode").ToString <> "" Then
                Address &= vbNewLine & dt3.Rows(0)("PostCode").ToString
            End If
            L_Balance.Text = "BALANCE " & Frm_Main.Main_Currency_Label & " " & dt3.Rows(0).ItemArray(0).ToString
            ' GRID
            Load_Order_Items()
            ' The report view shows the saved order read-only: editing, discount, deletion and
            ' client loading are disabled, and the credit button becomes a reprint button.
            DG_Main.Enabled = False
            B_Set_Discount.Visible = False
            B_Delete_Item.Visible = False
            BP_Load_Client.Enabled = False
            Panel1.Enabled = False
            P_Stock_Filter.Enabled = False
            B_Credit_Order.Text = "Reprint Invoice".ToUpper
            CB_Split_Charges.Visible = False

        End If


        ' The label text is compared in two casings so both spellings count as connected.
        If Frm_Main.L_Connection.Text = "Balance Connected" Or Frm_Main.L_Connection.Text = "Balance Connected".ToUpper Then
            Check_Scale_Connectivity()
        End If

        If Frm_Main.Sales_RV_Panel.Trim = "1" Then
            P_Receipt_Voucher.Visible = True
        Else
            P_Receipt_Voucher.Visible = False
        End If


        If Frm_Main.Force_Single_Functions.Trim = "1" Then
            ' Only the box is hidden here; a checked state set earlier from Gold_Purchase_Auto
            ' stays as it is.
            CB_Gold_Purchase.Visible = False
        End If
        ' The price-per-gram lock flag is reset as the last step of every load.
        Lock_Selling_Price_Per_Gram_Change = "0"

    End Sub

End Class
