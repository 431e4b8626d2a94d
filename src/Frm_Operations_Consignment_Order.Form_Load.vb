' Prepares the consignment order form when it loads. It applies settings held on Frm_Main to
' labels, check boxes and which controls show, then fills the location, category and source lists
' from setup tables, and finally branches on Receiver. For "New Order" it numbers and inserts an
' empty Consignment_Main header, then either opens Frm_LookUp to pick items or, for a repair
' order, sells the repair as a service item, saves the invoice and closes. "Open Existing" and
' "Report" load the client's details and the order items for the O_ID and C_ID already set, and
' "Report" also locks editing. Every query reuses the shared con, opening and closing it around
' each call, so the caller must set Receiver, O_ID, C_ID and the flags before the form is shown.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Consignment_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Call ApplyHoverTranslations(Me)

        ' A new connection is built on each load. It is then opened and closed around every query
        ' below, so it must be closed again before the next Open.
        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so the order
        ' of entries in the config file matters here.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Source.Text = Frm_Main.Default_Sales_Source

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

        ' The exchange rate box is prefilled with the main form's sell rate only when the
        ' secondary currency feature is "1"; otherwise the three currency controls are hidden.
        If Frm_Main.Secondary_Currency_Feature = "1" Then
            T_EXCHANGE_RATE.Visible = True
            L_EXCHANGE_RATE.Visible = True
            CB_Secondary_Currency.Visible = True
            T_EXCHANGE_RATE.Text = Frm_Main.LBP_RATE_SELL
        Else
            T_EXCHANGE_RATE.Visible = False
            L_EXCHANGE_RATE.Visible = False
            CB_Secondary_Currency.Visible = False
        End If


        ' The operation day, order id, shift and counter are copied into this form's fields here,
        ' before the new-order lookup and insert use them.
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        Call Load_Grid_H()

        If Frm_Main.Split_Charges <> "1" Then
            CB_Split_Charges.Checked = False
            CB_Split_Charges.Visible = False
        Else
            CB_Split_Charges.Visible = True
        End If

        ' Automatic SMS is on when the setting is "1", as the settings forms save it.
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

        ' Any other setting value, including an empty one, falls back to "Invoice Details".
        If Frm_Main.Send_SMS_Sales_Template = "Total Balance" Then
            SMS_Template = "Total Balance"
        Else
            SMS_Template = "Invoice Details"
        End If

        If Frm_Main.Print_Certificate.Trim = "1" Then
            P_Certificate.Visible = True
        Else
            P_Certificate.Visible = False
        End If

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' "ON" allows free text in the warehouse box (DropDown); otherwise the user can only
        ' choose from the list (DropDownList).
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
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
        ' The warehouse box is locked only when updating is "OFF" and Dynamic_Warehouse is not 1;
        ' either condition alone leaves it enabled.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        ' Discounting is disabled only when both the sales discount setting is not "1" and
        ' exceeding the allowed discount is "OFF".
        If Frm_Main.Set_Discount_Sales_Enabled <> "1" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" Then
            B_Set_Discount.Enabled = False
        Else
            B_Set_Discount.Enabled = True
        End If


        ' Binding the data source can change the selected item, so the default warehouse text is
        ' applied again right after the binding.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'Locations
        CB_Location.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Location As New DataTable
        ' Finally closes the shared connection even if Open or Fill throws. The exception still
        ' leaves Load.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Location)
        Finally
            con.Close()
        End Try


        DG_Temp.DataSource = dt_Location

        ' Rows are read from index 0 until the index reaches Rows.Count - 1. If a read throws, for
        ' example on an empty grid, the empty Catch ends filling quietly and keeps whatever was
        ' already added.
        Dim iLOCATION As Integer
        Try
            iLOCATION = 0
            Do
                CB_Location.Items.Add(DG_Temp(0, iLOCATION).Value.ToString) ' Populate combobox
                iLOCATION = iLOCATION + 1
            Loop Until iLOCATION = DG_Temp.Rows.Count - 1
        Catch
        End Try

        'Grid Totals
        L_Total.Text = "TOTAL " & Frm_Main.Main_Currency_Label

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
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Category As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Category)
        con.Close()
        DG_DROP.DataSource = dt_Category
        Dim iCATEGORY As Integer
        Try
            iCATEGORY = 0
            Do
                CB_S_Category.Items.Add(DG_DROP(0, iCATEGORY).Value.ToString) ' Populate combobox
                iCATEGORY = iCATEGORY + 1
            Loop Until iCATEGORY = DG_DROP.Rows.Count - 1
        Catch
        End Try

        sql = " select Source FROM Setup_Source order by Source ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Source As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Source)
        con.Close()
        DG_DROP.DataSource = dt_Source
        Dim iSOURCE As Integer
        Try
            iSOURCE = 0
            Do
                CB_Source.Items.Add(DG_DROP(0, iSOURCE).Value.ToString) ' Populate combobox
                iSOURCE = iSOURCE + 1
            Loop Until iSOURCE = DG_DROP.Rows.Count - 1
        Catch
        End Try

        ' Any setting other than "Gems" selects the jewelry inventory.
        If Frm_Main.Sales_Order_Inventory_Default.Trim = "Gems" Then
            RB_Gems_Inventory.Checked = True
        Else
            RB_Jewelry_Inventory.Checked = True
        End If
        'MODIFY UI TO SUIT SET RESOLUTION 1024 x 768
        If Frm_Main.Screen_Resolution = "1024x768" Then
            ' The sizes and positions are fixed pixel values for the 1024x768 layout, and the
            ' description panel is hidden to make room.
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
        If Receiver = "New Order" Then


            ' The next order number is the highest O_ID already used for this operation day and
            ' day order id, plus one.
            sql = " Select max(O_ID) from Consignment_Main
            where Operation_Day =@Operation_Day 
            and Operation_Day_Order_Id=@Operation_Day_Order_ID "
            cmd = New SqlCommand(sql, con)
            ' If(x, "") sends an empty string when the field is still Nothing, so the parameter is
            ' never left without a value.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_OID As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_OID)
            con.Close()
            DG_Temp.DataSource = dt_OID
            Try
                ' A NULL max becomes "" through ToString. For example, no earlier orders gives ""
                ' and so "1", while a max of 7 gives 8. If no row can be read, the Catch also
                ' falls back to "1".
                O_ID = DG_Temp(0, 0).Value.ToString
                If O_ID = "" Or O_ID = "0" Then
                    O_ID = "1"
                Else
                    O_ID = CInt(O_ID) + 1
                End If

            Catch ex As Exception
                O_ID = "1"
            End Try
            L_Order_Number.Text = "ORDER#" & O_ID
            Entry_date = Now()
            ' The header row starts with status, subtotal, discount, total, I_ID, payment and
            ' delete flags all '0', under the upper-cased login user and the warehouse currently
            ' shown.
            sql = " Insert into Consignment_Main (Shopify_Order_Name,Shopify_Order_Id,warehouse,O_Id,O_Date,O_Status,Subtotal,Discount,Total,Operation_Day,Operation_Day_Order_ID, Shift_ID,I_ID,Payment_Flag,Delete_Flag,Counter,Employee) values ( @Shopify_Order_Name,@Shopify_Order_Id,@Warehouse,@O_Id,@O_Date,'0','0','0','0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,'0','0','0',@Counter,@Employee)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Shopify_Order_Name", If(Shopify_Order_Name, ""))
            cmd.Parameters.AddWithValue("@Shopify_Order_Id", If(Shopify_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@O_Id", O_ID)
            cmd.Parameters.AddWithValue("@O_Date", Entry_date)
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
            cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Plain new orders open the lookup form so the user can pick items. Repair and return
            ' flows skip it.
            If Repair_Order_Flag <> "1" And Order_Return_Flag <> "1" Then
                Frm_LookUp.Receiver = "Consignment New"
                Frm_LookUp.Show()
            End If
            If Repair_Order_Flag = "1" Then
                Stock_Id = 0
                ' The description joins columns 3, 14 and 15 of the repair order's first product
                ' row with "-". Stock_Id 0 marks that no stock item is involved.
                Stock_Description = Frm_Operations_Repair_Order.DG_Product_Details(3, 0).Value.ToString & "-" & Frm_Operations_Repair_Order.DG_Product_Details(14, 0).Value.ToString & "-" & Frm_Operations_Repair_Order.DG_Product_Details(15, 0).Value.ToString
                Cost_Price = Frm_Operations_Repair_Order.T_Total_Cost_Price.Text
                Price = Frm_Operations_Repair_Order.T_Total_Selling_Price.Text
                VAT_Percentage = VAT_Percentage
                Service_Item_Flag = "1" 'As the sale item is a service item, do not monitor stock for this
                Call Sell_Service()
                ' The repair is saved straight away as a credit order, and the form closes inside
                ' its own Load, so the user never works with it.
                Payment_Type = "CREDIT ORDER"
                Call Save_Invoice()
                Me.Close()
            End If
        ElseIf Receiver = "Open Existing" Then


            ' Rows(0) requires a client with this id to exist; if none matches, indexing the empty
            ' table throws. The balance is read as the first selected column, account_balance.
            sql = "Select account_balance,Mobile2,Address from clients where id =@C_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt_CB As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_CB)
            con.Close()
            MOF = dt_CB.Rows(0).Item("Mobile2").ToString
            Address = dt_CB.Rows(0).Item("Address").ToString
            L_Balance.Text = "BALANCE " & Frm_Main.Main_Currency_Label & " " & dt_CB.Rows(0).ItemArray(0).ToString
            L_Order_Number.Text = "ORDER#" & O_ID
            Call Load_Order_Items()
        ElseIf Receiver = "Report" Then
            Call Load_Order_Items()
            ' Report mode only shows the saved order: item editing, discounts, deletion, client
            ' loading and the filter panels are turned off, and the main button becomes a reprint.
            DG_Main.Enabled = False
            B_Set_Discount.Visible = False
            B_Delete_Item.Visible = False
            BP_Load_Client.Enabled = False
            Panel1.Enabled = False
            P_Stock_Filter.Enabled = False
            B_Credit_Order.Text = "Reprint Consignment".ToUpper
            Dim dt_CB As New DataTable
            ' Unlike the existing-order branch, only phone and address are read here, so no
            ' balance label is set.
            sql = "Select Mobile2,Address from clients where id =@C_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_CB)
            con.Close()
            MOF = dt_CB.Rows(0).Item("Mobile2").ToString
            Address = dt_CB.Rows(0).Item("Address").ToString
        End If
    End Sub
End Class
