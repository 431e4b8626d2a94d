' Sets up the inventory maintenance form when it loads, driven almost entirely by settings held on
' Frm_Main. It applies language, layout and hover translations first, then shows, hides, relabels
' or moves controls according to many string flags. It fills the item group list through a
' connection built from the first appSettings entry, and binds both warehouse combos to separate
' copies of the user's warehouse table. After that binding it calls load_drop_down_lists and
' Load_Controls, then sets up the secondary currency and virtual cost panels and puts focus on the
' barcode box. Later steps can override visibility set by earlier ones, so the order of the blocks
' decides the final state.
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form


    Private Sub Frm_Operations_Inventory_Maintenance_Production_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Runs before any label text below is assigned, so the configured label texts set
        ' afterwards are applied on top of whatever this call produced.
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        'OTHER DROP DOWN LIST
        con = New SqlClient.SqlConnection
        ' Takes the first appSettings entry by position, not by key, so the order of entries in
        ' the config file decides which database is used; con is the shared connection used for
        ' the item group query below.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' An empty name hides both the combo and its label; a non-empty name shows the combo and
        ' sets the label text but leaves the label's Visible as designed.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False
        End If

        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If


        If Frm_Main.Other3 <> "" Then
            CB_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            CB_Other3.Visible = False
            L_Other3.Visible = False
        End If

        ' Same rule as the three combos above, but the fourth extra field is a free-text box.
        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False
        End If

        'MONTURE DIRECTORY
        Monture_Directory = Frm_Main.Monture_Directory
        ' Only the trimmed value is stored, so comparisons elsewhere see no surrounding spaces.
        Migrated = Frm_Main.Migrated.Trim
        Migrated_INV_ID = Frm_Main.Migration_Inventory_ID

        'USER DELETE INV PIECE
        If Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" And Frm_Main.User_Profile <> "Admin" Then
            ' Applies only when both hold, so an Admin keeps these buttons even with update/delete
            ' switched OFF.
            B_Update.Visible = False
            B_Delete.Visible = False
            B_Add_QTY.Visible = False
            B_Deduct_Qty.Visible = False
        End If

        ' Limited-field mode still leaves B_Update visible, so records can be edited but not
        ' deleted or changed in quantity.
        If Frm_Main.OP_Update_Limited_Fields = "1" Then
            B_Delete.Visible = False
            B_Add_QTY.Visible = False
            B_Deduct_Qty.Visible = False
        End If

        If Frm_Main.Weight_Before_Production_Loss_Control = "1" Then
            T_WEIGHT_BEFORE_LOSS_A.Visible = True
            L_WEIGHT_BEFORE_LOSS.Visible = True
        Else
            T_WEIGHT_BEFORE_LOSS_A.Visible = False
            L_WEIGHT_BEFORE_LOSS.Visible = False
        End If

        'hide history button
        If Frm_Main.Rep_Inventory_Audit_Log = "OFF" Then B_History.Visible = False

        ' Only the exact value "0" hides the second weight set; P_Other_Details then moves up to
        ' (12, 95) to fill the freed space.
        If Frm_Main.Show_Diamond_PO_Weight_B = "0" Then
            L_Loss2.Visible = False
            T_Loss2.Visible = False
            T_Weight_Gold2.Visible = False
            L_Weight_Gold2.Visible = False
            T_Tagged_Weight_Gold2.Visible = False
            L_Tagged_Weight_Gold2.Visible = False
            CB_Stock_Type2.Visible = False
            L_Stock_Type2.Visible = False
            P_Other_Details.Location = New Drawing.Point(12, 95)
        End If

        If Frm_Main.Website_Integration.Trim = "1" Then
            L_Shopify_P_ID.Visible = True
            L_Shopify_V_ID.Visible = True
            T_Product_ID.Visible = True
            T_Variant_ID.Visible = True
            PB_Shopify.Visible = True
            BP_Shopify_Add_Multiple_Variants.Visible = True

        Else
            L_Shopify_P_ID.Visible = False
            L_Shopify_V_ID.Visible = False
            T_Product_ID.Visible = False
            T_Variant_ID.Visible = False
            PB_Shopify.Visible = False
            BP_Shopify_Add_Multiple_Variants.Visible = False
        End If

        If Frm_Main.Skip_Price_Calculation.Trim = "1" Then
            CB_Skip.Visible = True
        Else
            CB_Skip.Visible = False
        End If

        'Other details
        L_O1.Text = Frm_Main.Diamond_PO_Other1.ToUpper
        L_O2.Text = Frm_Main.Diamond_PO_Other2.ToUpper
        L_O3.Text = Frm_Main.Diamond_PO_Other3.ToUpper
        L_O4.Text = Frm_Main.Diamond_PO_Other4.ToUpper
        L_O5.Text = Frm_Main.Diamond_PO_Other5.ToUpper
        L_O6.Text = Frm_Main.Diamond_PO_Other6.ToUpper
        L_O7.Text = Frm_Main.Diamond_PO_Other7.ToUpper

        L_Default_Discount.Text = Frm_Main.Inventory_Discount_Type

        ' The stone-details flag wins over the simplified view: if both are "1", only the first
        ' branch runs and P_STONES stays hidden.
        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
            P_STONES.Visible = False
            B_Stone_Details.Visible = True
            P_Other_Details.Visible = True
            P_Valuation.Visible = True
            P_Valuation.Location = New Drawing.Point(340, 50)
        ElseIf Frm_Main.Simplified_Inventory_View = "1" Then
            P_Weight_Details.Visible = False
            P_Other_Details.Visible = False
            B_Stone_Details.Visible = False
            P_STONES.Location = New Drawing.Point(170, 2)
        Else
            B_Stone_Details.Visible = False
            P_Valuation.Visible = True
        End If

        ' There is no Else, so any other value leaves the button in its designer state.
        If Frm_Main.Print_All_Items_In_The_Grid.Trim = "1" Then
            B_Print_All_Data_In_Grid.Visible = True
        End If

        If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
            L_Margin_Increase.Text = "MARGIN % INC"
            L_WS_Margin.Text = "WS MARGIN % INC"
        Else
            L_Margin_Increase.Text = "MARGIN INC"
            L_WS_Margin.Text = "WS MARGIN INC"
        End If

        If Frm_Main.WholeSale_Pricing.Trim() = "1" Then
            L_WS_Margin.Visible = True
            T_P_Margin_Profit_WS.Visible = True
            L_WS_SELLING.Visible = True
            T_P_Selling_Price_WS.Visible = True
        Else
            L_WS_Margin.Visible = False
            T_P_Margin_Profit_WS.Visible = False
            L_WS_SELLING.Visible = False
            T_P_Selling_Price_WS.Visible = False
        End If

        If Frm_Main.Print_Old_Tags.Trim = "1" Then B_Print_Old_Tags.Visible = True Else B_Print_Old_Tags.Visible = False
        ' If the setting is neither "Multiplier" nor "Percentage", the label keeps its existing
        ' text.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then L_MarginProfit.Text = "Margin Profit Multiplier".ToUpper Else If Frm_Main.Conf_Margin_Profit = "Percentage" Then L_MarginProfit.Text = "% Margin Profit".ToUpper

        'INVENTORY ADD PO SECONDARY CURRENCY
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            CB_Prices_Secondary_Currency.Visible = True
            ' The box can only be auto-checked when the secondary currency PO feature itself is
            ' on; otherwise it is forced unchecked.
            If Frm_Main.Secondary_Currency_PO_Auto_Check.Trim = "1" Then
                CB_Prices_Secondary_Currency.Checked = True
            Else
                CB_Prices_Secondary_Currency.Checked = False
            End If
            CB_Prices_Secondary_Currency.Text = "Prices in ".ToUpper + Frm_Main.Secondary_Currency_Label
        Else
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
        End If

        'HIDING SECONDARY CURRENCY PO WHEN CLICKING ON GOLD 
        If Receiver = "Gold" Then
            ' Runs after the secondary currency block, so the value of Receiver at load time
            ' overrides it: a Gold receiver never gets secondary currency prices or the stones
            ' panel.
            CB_Prices_Secondary_Currency.Visible = False
            CB_Prices_Secondary_Currency.Checked = False
            P_STONES.Visible = False

        End If

        ' DropDown lets the user type any text, for example a value not in the list, while
        ' DropDownList limits the choice to listed warehouses.
        If Frm_Main.Gen_Search_All_Warehouses.Trim = "ON" Then
            CB_Warehouse_Search.DropDownStyle = ComboBoxStyle.DropDown
        Else
            CB_Warehouse_Search.DropDownStyle = ComboBoxStyle.DropDownList
        End If

        'INVENTORY WAREHOUSES CONTROL
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
            CB_Warehouse_Search.Visible = True
            L_Warehouse_Search.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
            CB_Warehouse_Search.Visible = False
            L_Warehouse_Search.Visible = False
        End If

        ' Editing stays enabled unless both hold; for example Gen_Update_Warehouse "OFF" with
        ' Dynamic_Warehouse 1 still enables the combo.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then CB_Warehouse.Enabled = False Else CB_Warehouse.Enabled = True

        ' Same test as the earlier block with its operands swapped; this one also hides B_Revoke.
        If Frm_Main.User_Profile <> "Admin" And Frm_Main.OP_Inventory_Update_Delete.Trim = "OFF" Then
            B_Deduct_Qty.Visible = False
            B_Add_QTY.Visible = False
            B_Revoke.Visible = False
        End If

        ' This flag is checked regardless of profile, so even an Admin loses the add and deduct
        ' buttons when it is not "1".
        If Frm_Main.Inventory_Add_Deduct_Maintenance <> "1" Then
            B_Deduct_Qty.Visible = False
            B_Add_QTY.Visible = False
        End If

        CB_Group.Items.Clear()
        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The hidden grid DG_Temp is used as an intermediate, and the loop below reads the group
        ' names back out of its first column.
        DG_Temp.DataSource = dt

        ' Do...Loop Until runs the body before testing and stops at Rows.Count - 1, so the last
        ' grid row is never read; with 4 grid rows, rows 0 to 2 are added. Any exception, such as
        ' an empty cell value or an index past the end, silently ends the loop and keeps the items
        ' already added.
        Dim w As Integer = 0
        Try
            Do
                CB_Group.Items.Add(DG_Temp.Item(0, w).Value.ToString)
                w = w + 1
            Loop Until w = (DG_Temp.Rows.Count - 1)

        Catch

        End Try

        'load warehouses
        CB_Warehouse.Items.Clear()
        ' Each combo gets its own Copy of the table so that the two do not share a binding
        ' position and selecting in one does not move the other. Setting Text afterwards selects
        ' the user's default warehouse if it is in the list.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses.Copy
        ' DataColumn.ToString returns the column name, so the display member is simply
        ' "Warehouse".
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        'load warehouses
        CB_Warehouse_Search.Items.Clear()
        CB_Warehouse_Search.DataSource = Frm_Main.ds_User_Warehouses.Copy
        CB_Warehouse_Search.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse_Search.Text = Frm_Main.Default_Warehouse.ToString
        ' These two calls run only after the item groups and both warehouse combos are populated.
        load_drop_down_lists()
        Load_Controls()


        'LOAD SECONDARY CURRENCY INFO
        If Frm_Main.Secondary_Currency_Feature = "1" Then
            T_EXCHANGE_RATE.Visible = True
            L_EXCHANGE_RATE.Visible = True
            CB_Secondary_Currency.Visible = True
            ' The exchange rate box is prefilled with the sell rate held on Frm_Main.
            T_EXCHANGE_RATE.Text = Frm_Main.LBP_RATE_SELL
        Else
            T_EXCHANGE_RATE.Visible = False
            L_EXCHANGE_RATE.Visible = False
            CB_Secondary_Currency.Visible = False
        End If

        If Frm_Main.Diamond_PO_Virtual_Cost = "1" Then
            P_Diamond_PO_Virtual_Cost.Visible = True
        Else
            P_Diamond_PO_Virtual_Cost.Visible = False
        End If

        'SET THE CURSOR TO BARCODE
        T_Barcode.Focus()
    End Sub

End Class
