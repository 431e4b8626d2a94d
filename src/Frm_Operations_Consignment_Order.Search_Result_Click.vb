' Handles a click on a search-result row in the consignment order form and turns the selected
' stock item into an order line. The jewelry and services path first checks client selection,
' stock quantity and an exclusion table. It then reads prices, weights and flags from fixed grid
' columns and converts them into the secondary currency when the row asks for it. It works out
' selling, cost and discounted prices and builds the invoice text from the Inventory tables. The
' gems path does the same from the ds_Gems table, using carat and stone-count inputs. Both paths
' store their results in class-level fields, then call Insert_Into_Product_Details,
' Load_Order_Items and Clear_Grid_Result in that order.
Imports System.Data.SqlClient
Imports System.IO

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every grid read uses DG_Main.SelectedRows(0), so a row must be selected when this runs. Most
    ''' values are stored as strings in shared form fields rather than locals, so anything not set
    ''' on a given path keeps its value from an earlier click.
    ''' </summary>
    Public Sub DG_Main_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Main.CellContentClick
        ' A click on the grid's last row falls into this empty branch and does nothing.
        If DG_Main.SelectedRows(0).Index = DG_Main.RowCount - 1 Then
        ElseIf C_ID = "" Then
            ' C_ID is the selected client; without one, no item may be added.
            Cls_Other_Functions.LocalizedMsgBox("Client Selection is Mandatory", vbInformation, "")
            Exit Sub
        Else
            ' An empty quantity box is treated as one unit before any stock or price arithmetic
            ' uses it.
            If (T_Qty.Text = "") Then
                T_Qty.Text = "1"
            End If
            ' Column 5 of the results grid holds the barcode used for the exclusion lookup below.
            Barcode = DG_Main.Item(5, DG_Main.SelectedRows(0).Index).Value.ToString
            Exclude_Flag = "0"
            ' A barcode found in Inventory_Barcode_Exclude sets Exclude_Flag to "1". That flag
            ' lifts the stock-quantity check further down.
            sql = "Select count(*) from  Inventory_Barcode_Exclude where barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", Barcode)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Exclude As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Exclude)
            con.Close()
            ' The count query returns exactly one row with one value, so row 0, item 0 is always
            ' present.
            If dt_Exclude.Rows(0).ItemArray(0) > 0 Then
                Exclude_Flag = "1"
            End If
            ' Jewelry and services rows share one grid layout and are read by column index. Gems
            ' rows are read by column name from ds_Gems in the ElseIf branch.
            If RB_Jewelry_Inventory.Checked = True Or RB_Services.Checked = True Then
                Item_Type = DG_Main.Item(9, DG_Main.SelectedRows(0).Index).Value.ToString
                ' The requested quantity may not exceed the stock quantity in column 10. The check
                ' is skipped for bulk items and when either Shopify_Flag or Exclude_Flag is "1".
                ' For example, asking for 3 when the stock is 2 stops here unless one of those
                ' exemptions applies. CInt throws if the quantity box holds non-numeric text.
                If CInt(T_Qty.Text) > CInt(DG_Main.Item(10, DG_Main.SelectedRows(0).Index).Value.ToString) And Item_Type <> "Bulk" And Shopify_Flag <> "1" And Exclude_Flag <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Selected Qty doesn't exist in stock", vbInformation, "")
                    Exit Sub
                End If
                Stock_Id = DG_Main.Item(4, DG_Main.SelectedRows(0).Index).Value.ToString
                Migrated = Frm_Main.Migrated.Trim
                Migrated_INV_ID = Frm_Main.Migration_Inventory_ID
                ' Migrated_Flag is only assigned when the main form reports a migrated database.
                ' Otherwise it keeps its previous value. Stock IDs below Migration_Inventory_ID
                ' count as migrated, so ID 900 with a threshold of 1000 gives "1".
                If Migrated = "True" Then
                    If CInt(Stock_Id) < CInt(Migrated_INV_ID) Then
                        Migrated_Flag = "1"
                    Else
                        Migrated_Flag = "0"
                    End If
                End If

                Category = DG_Main.Item(6, DG_Main.SelectedRows(0).Index).Value.ToString
                Stock_Description = DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString
                ' With this setting on, colour and size are appended, so "Ring" becomes "Ring -
                ' Gold Color Yellow - Size 7". Each part is wrapped in its own Try, so a grid
                ' without that column leaves the description unchanged instead of failing.
                If Frm_Main.Sales_Description_With_Color_Size.Trim = "1" Then
                    Try
                        If DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                            Stock_Description += " - Gold Color " + DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString
                        End If
                    Catch

                    End Try
                    Try
                        If DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                            Stock_Description += " - Size " + DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString
                        End If
                    Catch

                    End Try
                End If

                ' This runs after the colour and size step, so when both settings are on, the
                ' category replaces the extended description entirely.
                If Frm_Main.Replace_Sales_Description_By_Category.Trim = "1" Then
                    Stock_Description = Category
                End If
                Inventory_Type = DG_Main.Item(8, DG_Main.SelectedRows(0).Index).Value.ToString
                Stock_Qty = DG_Main.Item(10, DG_Main.SelectedRows(0).Index).Value.ToString
                Stock_Type = DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString
                Gold_Weight = DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString
                Loss = DG_Main.Item(13, DG_Main.SelectedRows(0).Index).Value.ToString
                Fixed_Cost_Price = DG_Main.Item(17, DG_Main.SelectedRows(0).Index).Value.ToString
                Gold_Labor_Cost_Price_Gram = DG_Main.Item(18, DG_Main.SelectedRows(0).Index).Value.ToString
                Fixed_Selling_Price = DG_Main.Item(19, DG_Main.SelectedRows(0).Index).Value.ToString
                Gold_Labor_Selling_Price_Gram = DG_Main.Item(20, DG_Main.SelectedRows(0).Index).Value.ToString
                Margin_Profit = DG_Main.Item(21, DG_Main.SelectedRows(0).Index).Value.ToString
                T_Equivalent_Gold_18K = DG_Main.Item(22, DG_Main.SelectedRows(0).Index).Value.ToString
                T_Equivalent_Silver = DG_Main.Item(23, DG_Main.SelectedRows(0).Index).Value.ToString
                ' Column 35 is read both here and later into Equivalent_Platinum. Column 22 feeds
                ' both T_Equivalent_Gold_18K and Equivalent_Gold_18K.
                T_Equivalent_Platinum = DG_Main.Item(35, DG_Main.SelectedRows(0).Index).Value.ToString

                Secondary_Currency_Flag = DG_Main.Item(41, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                CT_ID = DG_Main.Item(31, DG_Main.SelectedRows(0).Index).Value.ToString
                Default_Discount = DG_Main.Item(42, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                ' Warehouse, G_Color and G_Size are looked up by column name, not index. Unlike
                ' the description step above, these reads are not inside a Try.
                Warehouse = DG_Main.Item("Warehouse", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                Inventory_Color = DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                Inventory_Size = DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString.Trim

                ' Empty price cells become "0" so the CDbl conversions in the currency step do not
                ' throw on empty text.
                If Fixed_Cost_Price = "" Then Fixed_Cost_Price = "0"
                If Fixed_Selling_Price = "" Then Fixed_Selling_Price = "0"
                If Gold_Labor_Cost_Price_Gram = "" Then Gold_Labor_Cost_Price_Gram = "0"
                If Gold_Labor_Selling_Price_Gram = "" Then Gold_Labor_Selling_Price_Gram = "0"
                If Gold_Labor_Cost_Price_Gram = "" Then Gold_Labor_Cost_Price_Gram = "0"

                ' Rows flagged for the secondary currency have their per-gram labor and fixed
                ' prices converted with LBP_RATE_SELL. The main form's Currency_Control decides
                ' between multiplying and dividing, and results are rounded to 2 decimals. For
                ' example, 50.123 with a rate of 2 gives 100.25 when multiplying. Cost prices are
                ' converted with the selling rate here as well.
                If Secondary_Currency_Flag.Trim = "1" Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Gold_Labor_Selling_Price_Gram = Math.Round(CDbl(Gold_Labor_Selling_Price_Gram) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Fixed_Selling_Price = Math.Round(CDbl(Fixed_Selling_Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)

                        Gold_Labor_Cost_Price_Gram = Math.Round(CDbl(Gold_Labor_Cost_Price_Gram) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Fixed_Cost_Price = Math.Round(CDbl(Fixed_Cost_Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)

                    Else
                        Gold_Labor_Selling_Price_Gram = Math.Round(CDbl(Gold_Labor_Selling_Price_Gram) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Fixed_Selling_Price = Math.Round(CDbl(Fixed_Selling_Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)

                        Gold_Labor_Cost_Price_Gram = Math.Round(CDbl(Gold_Labor_Cost_Price_Gram) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Fixed_Cost_Price = Math.Round(CDbl(Fixed_Cost_Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)

                    End If
                End If

                ' Bulk purchase-order items do not go straight to the order. Instead the bulk
                ' panel and weight input are shown for the user to complete. The per-gram selling
                ' price box appears only when either labor-per-gram setting is "1".
                If Item_Type = "Bulk" And Inventory_Type = "Purchase Order" Then
                    P_Bulk.Visible = True
                    L_Weight.Visible = True
                    T_Weight.Visible = True
                    If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                        T_SELLING_PRICE_PER_GRAM.Visible = True
                        L_SELLING_PRICE_PER_GRAM.Visible = True
                    Else
                        T_SELLING_PRICE_PER_GRAM.Visible = False
                        L_SELLING_PRICE_PER_GRAM.Visible = False
                    End If
                ElseIf Item_Type = "Piece" And Inventory_Type = "Purchase Order" Then
                    ' For piece purchase-order items with weight validation on, the weight panel
                    ' is shown and the proceed button is relabelled "VALIDATE". With
                    ' labor-per-gram on, only the per-gram price is asked for. Otherwise
                    ' Sell_Purchase_Order_Piece handles the item at once. None of these three
                    ' routes reaches Insert_Into_Product_Details in this method.
                    If Frm_Main.Gold_Weight_Validation = "1" Then
                        P_Bulk.Visible = True
                        L_Weight.Visible = True
                        T_Weight.Visible = True
                        L_SELLING_PRICE_PER_GRAM.Visible = False
                        T_SELLING_PRICE_PER_GRAM.Visible = False
                        B_Proceed.Text = "VALIDATE"
                    Else
                        If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Then
                            P_Bulk.Visible = True
                            L_Weight.Visible = False
                            T_Weight.Visible = False
                            T_SELLING_PRICE_PER_GRAM.Focus()
                        Else
                            P_Bulk.Visible = False
                            Sell_Purchase_Order_Piece()
                        End If

                    End If
                Else
                    ' Every other inventory type is priced and added to the order directly in this
                    ' branch.
                    P_Bulk.Visible = False
                    Weight_Diamond_A = DG_Main.Item(14, DG_Main.SelectedRows(0).Index).Value.ToString
                    Weight_Diamond_b = DG_Main.Item(15, DG_Main.SelectedRows(0).Index).Value.ToString
                    Weight_OS = DG_Main.Item(16, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Gold_18K = DG_Main.Item(22, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Silver_952 = DG_Main.Item(23, DG_Main.SelectedRows(0).Index).Value.ToString
                    Total_Labor = DG_Main.Item(24, DG_Main.SelectedRows(0).Index).Value.ToString
                    Total_Diamonds_Stones = DG_Main.Item(25, DG_Main.SelectedRows(0).Index).Value.ToString
                    Overall_Cost = DG_Main.Item(26, DG_Main.SelectedRows(0).Index).Value.ToString
                    Margin_Profit = DG_Main.Item(28, DG_Main.SelectedRows(0).Index).Value.ToString
                    Price = DG_Main.Item(29, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Platinum = DG_Main.Item(35, DG_Main.SelectedRows(0).Index).Value.ToString
                    Overall_Selling = DG_Main.Item(36, DG_Main.SelectedRows(0).Index).Value.ToString
                    Warehouse = DG_Main.Item("Warehouse", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                    Price_WS = DG_Main.Item(44, DG_Main.SelectedRows(0).Index).Value.ToString

                    ' These are the same currency rules as above, applied to the labor, stones,
                    ' cost, price and overall selling totals. The wholesale price is converted
                    ' only when it is present.
                    If Secondary_Currency_Flag = "1" Then
                        If Frm_Main.Currency_Control = "Multiply" Then
                            Total_Labor = Math.Round(CDbl(Total_Labor) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Total_Diamonds_Stones = Math.Round(CDbl(Total_Diamonds_Stones) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Overall_Cost = Math.Round(CDbl(Overall_Cost) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Price = Math.Round(CDbl(Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Overall_Selling = Math.Round(CDbl(Overall_Selling) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            If Price_WS <> "" Then Price_WS = Math.Round(CDbl(Price_WS) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Else
                            Total_Labor = Math.Round(CDbl(Total_Labor) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Total_Diamonds_Stones = Math.Round(CDbl(Total_Diamonds_Stones) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Overall_Cost = Math.Round(CDbl(Overall_Cost) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Price = Math.Round(CDbl(Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            If Price_WS <> "" Then Price_WS = Math.Round(CDbl(Price_WS) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Overall_Selling = Math.Round(CDbl(Overall_Selling) / CDbl(Frm_Main.LBP_RATE_SELL), 2)

                        End If
                    End If

                    ' For a wholesale client, a non-empty wholesale price from column 44 replaces
                    ' the retail price. Because this runs after the currency step, the converted
                    ' wholesale value is the one used.
                    If Wholesaler = "1" And Price_WS <> "" Then
                        Price = Price_WS
                    End If

                    If Equivalent_Platinum = "" Then Equivalent_Platinum = "0"
                    Fixed_Selling_Price_Flag = DG_Main.Item(30, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                    ' 18K gold is 750 parts per thousand, so its weight is restated at 995
                    ' fineness. For example, 10 g of 18K gives 10 × 750 / 995 ≈ 7.538 g. When the
                    ' main form sets a gold fund type, it is rescaled again: with 999, the result
                    ' becomes 10 × 750 / 999 ≈ 7.508 g.
                    Weight_995 = CDbl(Equivalent_Gold_18K) * 750 / 995
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                    End If
                    ' If column 32 cannot be read, the item is treated as not having a fixed cost
                    ' price.
                    Try
                        Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                    Catch
                        Fixed_Cost_Price_Flag = "0"
                    End Try
                    ' With a fixed selling price, the grid price is used as the unit price and
                    ' multiplied by the quantity, rather than being rebuilt from metal rates.
                    If Fixed_Selling_Price_Flag = "1" Then
                        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
                        ' The default discount from column 42 applies only when the main form's
                        ' discount type is "DEFAULT DISC". A non-empty, non-zero client discount
                        ' then overrides it. If neither applies, Item_Discount keeps its current
                        ' value and is forced to "0" only when empty.
                        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                            Item_Discount = Default_Discount
                        End If
                        If Client_Discount <> "" And Client_Discount <> "0" Then
                            Item_Discount = Client_Discount
                        End If
                        If Item_Discount = "" Then Item_Discount = "0"
                        ' The discount is a percentage of the line total. For example, 200 with a
                        ' 10% discount gives 200 − 200 × 0.01 × 10 = 180.
                        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
                        Unit_Selling_Price = Price
                        ' Money_Selling_Price covers the non-gold part of the price: the overall
                        ' selling amount plus silver and platinum weights at their selling rates.
                        ' The margin applies to it only when the skip setting is "0" and a margin
                        ' is present. A multiplier of 1.5 turns 100 into 150, and a percentage of
                        ' 20 turns 100 into 120. The result is then scaled by the quantity.
                        Money_Selling_Price = CDbl(Overall_Selling) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling)
                        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                            If Margin_Profit <> "" Then
                                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                                    Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit)
                                ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                                    Money_Selling_Price = CDbl(Money_Selling_Price) + CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)
                                End If
                            End If
                        End If
                        Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(T_Qty.Text)
                    Else
                        ' Without a fixed selling price, the unit price is rebuilt from the 18K,
                        ' silver and platinum weights at their selling rates, plus the overall
                        ' selling amount. For example, 5 g × 60 + 0 + 0 + 100 = 400. With a
                        ' multiplier of 1.5 that becomes 600; for 2 units the total is 1200, and a
                        ' 10% discount leaves 1080.
                        Dim Gold_18K_Selling As String = Frm_Main.Gold_Selling_18K
                        If Overall_Selling = "" Then Overall_Selling = "0"
                        Price = CDbl(Equivalent_Gold_18K) * CDbl(Frm_Main.Gold_Selling_18K) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling) + CDbl(Overall_Selling)
                        Money_Selling_Price = CDbl(Overall_Selling) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling)


                        ' Here the margin is applied to the price unconditionally. To
                        ' Money_Selling_Price it applies only when the skip setting is "0". An
                        ' empty margin cell makes CDbl throw.
                        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                            Price = CDbl(Price) * CDbl(Margin_Profit)
                            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                                Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit)
                            End If

                        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                            Price = CDbl(Price) + CDbl(Price) * 0.01 * CDbl(Margin_Profit)
                            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                                Money_Selling_Price = CDbl(Money_Selling_Price) + CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)
                            End If
                        End If
                        Unit_Selling_Price = Price
                        ' The unit price is kept before multiplying by the quantity, so
                        ' Unit_Selling_Price stays per item while Total_Price and
                        ' Money_Selling_Price cover all units.
                        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
                        Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(T_Qty.Text)
                        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                            Item_Discount = Default_Discount
                        End If
                        If Client_Discount <> "" And Client_Discount <> "0" Then
                            Item_Discount = Client_Discount
                        End If
                        If Item_Discount = "" Then Item_Discount = "0"
                        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
                    End If
                    If Equivalent_Platinum = "" Then Equivalent_Platinum = "0"
                    If Equivalent_Silver_952 = "" Then Equivalent_Silver_952 = "0"
                    ' A fixed cost price comes from column 27 and goes through the currency
                    ' conversion. Otherwise cost is rebuilt from the metal weights at buying rates
                    ' plus Overall_Cost, with no currency step. Cost_Extra is "0" on both routes.
                    If Fixed_Cost_Price_Flag = "1" Then
                        Cost_Price = DG_Main.Item(27, DG_Main.SelectedRows(0).Index).Value.ToString

                        Cost_Extra = "0"
                        If Secondary_Currency_Flag = "1" Then
                            If Frm_Main.Currency_Control = "Multiply" Then
                                Cost_Price = Math.Round(CDbl(Cost_Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            Else
                                Cost_Price = Math.Round(CDbl(Cost_Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                            End If
                        End If
                    Else
                        Cost_Price = CDbl(Equivalent_Gold_18K) * CDbl(Frm_Main.Gold_Buying_18K_Real) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Buying) + CDbl(Overall_Cost)
                        Cost_Extra = "0"
                    End If

                    '_________________________________ INVOICE TEXT___________________________________________
                    sql = "Select S_Id, line3+' / '+line4+' / ' + line5+ ' / '+ line6 from Inventory where ID=@Stock_Id and delete_flag='0'
                                "
                    ' The first query sets S_ID and a default invoice text made of the item's
                    ' line3 to line6 joined with " / ". DG_Temp is only a scratch grid used to
                    ' read this single row by position, so a missing or deleted stock ID makes the
                    ' Item(0, 0) reads fail.
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    DG_Temp.DataSource = dt
                    S_ID = DG_Temp.Item(0, 0).Value.ToString
                    Invoice_Text = DG_Temp.Item(1, 0).Value.ToString

                    ' Migrated items and the two PO inventory types have their invoice text
                    ' rebuilt from the detailed Inventory columns. DG_Temp then holds them in this
                    ' order: 0 G_Stock_Type, 1 G_Weight_Gold, 2 G_Stock_Type2, 3 G_Weight_Gold2,
                    ' 4–9 carat and stone counts, 10–12 prefixes, 13–14 tagged gold weights, and
                    ' 15–17 specs.
                    If Migrated_Flag = "1" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                        'Check if goldtype is shown in the text flag:
                        sql = "Select G_Stock_Type,G_Weight_Gold,G_Stock_Type2,G_Weight_Gold2, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty,CS_Carat, CS_Stones_Qty 
                                    ,Prefix1,Prefix2,Prefix3,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,MD_Specs,OD_Specs,CS_Specs from Inventory where ID=@Stock_Id "

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_Gold As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_Gold)
                        con.Close()
                        DG_Temp.DataSource = dt_Gold

                        ' The tagged weight (column 13) takes precedence over the plain gold
                        ' weight (column 1). For example, type "18K" with tagged weight 5.456 and
                        ' the show-weight setting on gives "18K 5.46g". If only column 1 is
                        ' positive and the setting is off, the line3–line6 text is kept. If both
                        ' are zero, or a value cannot be converted, the text is cleared.
                        Try
                            If CDbl(DG_Temp.Item(13, 0).Value.ToString) > 0 Then
                                If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                                    Invoice_Text = DG_Temp.Item(0, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(13, 0).Value.ToString), 2) & "g"
                                Else
                                    Invoice_Text = DG_Temp.Item(0, 0).Value.ToString
                                End If
                            ElseIf CDbl(DG_Temp.Item(1, 0).Value.ToString) > 0 Then
                                If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                                    Invoice_Text = DG_Temp.Item(0, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 2) & "g"
                                End If

                            Else
                                Invoice_Text = ""

                            End If
                        Catch
                            Invoice_Text = ""
                        End Try

                        ' The second gold type is appended only when weights are shown, using the
                        ' same tagged-before-plain order with columns 14 and 3.
                        Try
                            If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                                If CDbl(DG_Temp.Item(14, 0).Value.ToString) > 0 Then
                                    Invoice_Text += " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(14, 0).Value.ToString), 2) & "g"
                                ElseIf CDbl(DG_Temp.Item(3, 0).Value.ToString) > 0 Then
                                    Invoice_Text += " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(3, 0).Value.ToString), 2) & "g"

                                End If
                            End If
                        Catch

                        End Try

                        ' With stone details off ("0"), each of the three stone groups that has a
                        ' non-zero carat adds " / prefix:carat ct". The carat is rounded to 3
                        ' places, so 0.1254 becomes 0.125. A non-zero stone count adds "-Nst", and
                        ' non-empty specs are appended after a space. Each group has its own Try,
                        ' so a bad value drops only that group's part.
                        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                            Try
                                If CDbl(DG_Temp.Item(4, 0).Value) <> 0 Then
                                    Invoice_Text += " / " + DG_Temp.Item(10, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(4, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(5, 0).Value.ToString) <> CDbl("0") Then
                                        Invoice_Text += "-" & DG_Temp.Item(5, 0).Value.ToString & "st"
                                    End If

                                Catch

                                End Try

                                If DG_Temp.Item(15, 0).Value.ToString <> "" Then
                                    Invoice_Text += " " + DG_Temp.Item(15, 0).Value.ToString
                                End If

                            Catch

                            End Try
                            Try
                                If CDbl(DG_Temp.Item(6, 0).Value) <> 0 Then
                                    Invoice_Text += " / " + DG_Temp.Item(11, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(6, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(7, 0).Value.ToString) <> CDbl("0") Then
                                        Invoice_Text += "-" & DG_Temp.Item(7, 0).Value.ToString & "st"
                                    End If

                                Catch

                                End Try

                                If DG_Temp.Item(16, 0).Value.ToString <> "" Then
                                    Invoice_Text += " " & DG_Temp.Item(16, 0).Value.ToString
                                End If

                            Catch

                            End Try
                            Try
                                If CDbl(DG_Temp.Item(8, 0).Value) <> 0 Then
                                    Invoice_Text += " / " + DG_Temp.Item(12, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(8, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(9, 0).Value.ToString) <> CDbl("0") Then
                                        Invoice_Text += "-" & DG_Temp.Item(9, 0).Value.ToString & "st"
                                    End If

                                Catch

                                End Try

                                If DG_Temp.Item(17, 0).Value.ToString <> "" Then
                                    Invoice_Text += " " & DG_Temp.Item(17, 0).Value.ToString
                                End If

                            Catch

                            End Try

                        ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then

                            ' With flag "1", one line per stone-detail row is built and joined
                            ' with char(10). STUFF removes the leading newline. The grouped
                            ' variant sums carats and stone counts of rows that share every
                            ' descriptive column, so two identical 0.1 ct rows become one 0.2 ct
                            ' entry. Non-numeric carats or counts count as 0, and a zero count is
                            ' left out of the text. FOR XML PATH returns characters such as &
                            ' escaped as &amp;.
                            If Frm_Main.Group_Stones_Label_Certificate_By_Type.Trim = "1" Then

                                sql = "  (Select Specs = STUFF(
                 (Select char(10) + temp.Specs from 
                ( Select  case CAST(Temp1.Stones as varchar(10)) when '0' then '' When '' then '' else CAST(Temp1.Stones as varchar(10)) END + ' ' + Temp1.Stone_Type +', ' + Temp1.Cut  + ' Cut,' 
+ Temp1.Dimensions+ ' '+ Case  Temp1.Approximate_Weight when '1' then 'Total Approximate Weight ' else 'Total Known Weight ' end
+ CAST(Temp1.Carat as varchar(10)) + 'ct'+
Case Temp1.Color When '' then '' When ' ' then ''  Else  ', Colour '+ Temp1.Color End +
Case Temp1.Clarity When '' then '' When ' ' then ''  Else  ', Clarity '+ Temp1.Clarity End +
Case Temp1.Certificate_Number when '' then '' else ' ' +  Temp1.Certificate_Number End as [Specs]
                                   

From
   (Select SUM(CASE WHEN isnumeric(ID.Carat) <> 0 THEN CAST(ID.Carat AS float) ELSE 0 END) as [Carat],ID.Clarity ,ID.Color, 
   SUM(CASE WHEN isnumeric(ID.Stones) <> 0 THEN CAST(ID.Stones AS float) ELSE 0 END) as [Stones],
                        ID.Certificate_Number,ID.Stone_Type,ID.Approximate_Weight,ID.Dimensions,Id.Cut
                		 FROM     Inventory_Stone_Details ID,Inventory I
                        Where I.ID=@Stock_Id  and ID.Delete_Flag ='0' and ID.Inv_ST_MID = I.Inv_ST_MID  
                                        and   I.Inv_ST_MID <>'0' and  I.Inv_ST_MID is not null  
                        Group by ID.Stone_Type,ID.Clarity,ID.Cut,ID.Color,ID.Certificate_Number,ID.Approximate_Weight,ID.Dimensions ) as Temp1

) temp
                FOR XML PATH ('')), 1, 1, ''
               ) )
             "
                            Else
                                sql = "  (Select Specs = STUFF(
                 (Select char(10) + temp.Specs from 
                ( Select  case CAST(Temp1.Stones as varchar(10)) when '0' then '' When '' then '' else CAST(Temp1.Stones as varchar(10)) END + ' ' + Temp1.Stone_Type +', ' + Temp1.Cut  + ' Cut,' 
+ Temp1.Dimensions+ ' '+ Case  Temp1.Approximate_Weight when '1' then 'Total Approximate Weight ' else 'Total Known Weight ' end
+ CAST(Temp1.Carat as varchar(10)) + 'ct'+
Case Temp1.Color When '' then '' When ' ' then ''  Else  ', Colour '+ Temp1.Color End +
Case Temp1.Clarity When '' then '' When ' ' then ''  Else  ', Clarity '+ Temp1.Clarity End +
Case Temp1.Certificate_Number when '' then '' else ' ' +  Temp1.Certificate_Number End as [Specs]
                                   

From
   (Select CASE WHEN isnumeric(ID.Carat) <> 0 THEN CAST(ID.Carat AS float) ELSE 0 END as [Carat],ID.Clarity ,ID.Color, 
   CASE WHEN isnumeric(ID.Stones) <> 0 THEN CAST(ID.Stones AS float) ELSE 0 END as [Stones],
                        ID.Certificate_Number,ID.Stone_Type,ID.Approximate_Weight,ID.Dimensions,Id.Cut
                		 FROM     Inventory_Stone_Details ID,Inventory I
                        Where I.ID=@Stock_Id  and ID.Delete_Flag ='0' and ID.Inv_ST_MID = I.Inv_ST_MID  
                                        and   I.Inv_ST_MID <>'0' and  I.Inv_ST_MID is not null  
                      ) as Temp1

) temp
                FOR XML PATH ('')), 1, 1, ''
               ) )
             "
                            End If
                            ' A failure while running the stone-details query is caught. The
                            ' connection is then closed so that the next con.Open on the shared
                            ' connection does not fail because it is already open.
                            Try
                                cmd = New SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                                adp = New SqlDataAdapter(cmd)
                                Dim DTStones As New DataTable
                                con.Open()
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(DTStones)
                                con.Close()

                                Try
                                    ' The stone-spec lines go on a new line below any existing
                                    ' invoice text, or become the whole text when it is empty. A
                                    ' NULL result from the query is absorbed by the inner Try and
                                    ' leaves the text unchanged.
                                    If DTStones.Rows.Count > 0 Then
                                        If Invoice_Text <> "" Then
                                            Invoice_Text += vbNewLine + DTStones.Rows(0).ItemArray(0)
                                        Else
                                            Invoice_Text = DTStones.Rows(0).ItemArray(0)
                                        End If
                                    End If
                                Catch

                                End Try


                            Catch
                                Try
                                    con.Close()
                                Catch

                                End Try

                            End Try
                        End If
                    End If

                    ' The metal weights are copied into the fields set before
                    ' Insert_Into_Product_Details. The order list is then reloaded and the search
                    ' results cleared, so this order of calls follows the pricing and text steps.
                    Gold_Weight = Equivalent_Gold_18K
                    Silver_Weight = Equivalent_Silver_952
                    Platinum_Weight = Equivalent_Platinum
                    Insert_Into_Product_Details()
                    Load_Order_Items()
                    Clear_Grid_Result()
                End If
            ElseIf RB_Gems_Inventory.Checked = True Then
                ' Gem values come from ds_Gems at the selected grid row's index, which relies on
                ' the grid rows being in the same order as the ds_Gems rows.
                Sell_Stone_Per_Piece = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Sell_Stone_Per_Piece").ToString.Trim
                Parcel = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Parcel").ToString.Trim
                Certificate_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim


                Sell_Stone_Per_Piece = Sell_Stone_Per_Piece.Trim
                ' Stones sold per piece from a parcel still need a carat entry.
                If Sell_Stone_Per_Piece = "1" And T_Carat.Text = "" And Parcel = "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", vbInformation, "")
                    Exit Sub
                End If
                ' A certified stone always takes its carat from the stock row, overwriting
                ' whatever was typed.
                If Certificate_Flag = "1" Then
                    T_Carat.Text = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Carat").ToString.Trim
                End If

                ' The checks run in order and only the first failing one is shown. Carat is
                ' required unless the stone is sold per piece or certified. A stone quantity is
                ' required when column 12 is "0". For stones sold by carat, the typed carat may
                ' not exceed the stock carat in column 7. For example, 0.8 against 0.5 in stock is
                ' rejected.
                If T_Carat.Text = "" And Sell_Stone_Per_Piece <> "1" And Certificate_Flag <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", vbInformation, "")
                ElseIf T_Stone_Qty.Text = "" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString.Trim = "0" And Certificate_Flag <> "1" And Sell_Stone_Per_Piece <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Stone Qty is mandatory", vbInformation, "")
                ElseIf Sell_Stone_Per_Piece <> "1" AndAlso IsNumeric(T_Carat.Text) AndAlso CDbl(T_Carat.Text) > CDbl(DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString) Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat selected is not available in stock", vbInformation, "")
                Else

                    ' Per-piece and certified stones default to a quantity of one.
                    If (Sell_Stone_Per_Piece = "1" Or Certificate_Flag = "1") And T_Stone_Qty.Text = "" Then
                        T_Stone_Qty.Text = "1"
                    End If
                    Try
                        ' The conversion is only a numeric check; the value itself is thrown away.
                        Dim CR_TOTAL As String = CDbl(T_Carat.Text)
                    Catch
                        Cls_Other_Functions.LocalizedMsgBox("Carat should be a number")
                        Exit Sub
                    End Try
                    Item_Type = "STONE"
                    If T_Stone_Qty.Text <> "" Then
                        Try
                            Dim CR_TOTAL As String = CDbl(T_Stone_Qty.Text)
                        Catch
                            Cls_Other_Functions.LocalizedMsgBox("Stone QTY should be a number")
                            Exit Sub
                        End Try
                    End If


                    Stock_Id = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stock_ID").ToString
                    Barcode = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Barcode").ToString
                    Stock_Description = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Description").ToString
                    ' The invoice text is assembled from the row. For example: "Carat: 0.5(ct) -
                    ' Shape: Round - Size: … - Clarity: … - Color: …". Size is left out when
                    ' NoStones_Flag is "1", FL is added only when present, and certified stones
                    ' get a second line with the certificate type and number.
                    Invoice_Text = "Carat: " + T_Carat.Text + "(ct)" & " - Shape: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Shape").ToString
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim <> "1" Then
                        Invoice_Text += " - Size: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stone_Size").ToString
                    End If
                    Invoice_Text += " - Clarity: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Clarity").ToString + " - Color: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Color").ToString
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString <> "" Then
                        Invoice_Text += "- FL: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString
                    End If
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim = "1" Then
                        Invoice_Text += vbNewLine + "  Certified From: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Type").ToString + " - Certification#: " + ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Number").ToString
                    End If
                    NoStones_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim
                    '----------------------------------- LOADING THE GRID----------------------------
                    Inventory_Type = "Stones"
                    ' Stones carry no metal weight or per-gram pricing, so those fields are
                    ' zeroed. Weight_Diamond_A takes the typed carat.
                    Gold_Weight = "0"
                    Weight_Diamond_A = T_Carat.Text
                    Weight_Diamond_b = "0"
                    Weight_OS = "0"
                    Buying_Price_Gram = "0"
                    Selling_Price_Gram = "0"
                    ' The order quantity becomes the stone count, or one when none was given.
                    If T_Stone_Qty.Text <> "" Then
                        T_Qty.Text = T_Stone_Qty.Text
                    Else
                        T_Qty.Text = "1"
                    End If
                    Unit_Cost_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString

                    ' Certified stones can use the per-carat selling price returned by
                    ' Retrieve_Rappaport_Price, falling back to the stock row's discounted
                    ' per-carat price when it is empty. Cost is always per carat here. For
                    ' example, 0.5 ct at 1000 per carat gives 500.
                    If Frm_Main.Sell_Certified_Stones_Rap_Net_Price.Trim = "1" And Certificate_Flag = "1" Then
                        Retrieve_Rappaport_Price()
                        If Rapnet_Selling_Price_Carat <> "" Then
                            Price = CDbl(Rapnet_Selling_Price_Carat) * CDbl(T_Carat.Text)
                            Unit_Selling_Price = Rapnet_Selling_Price_Carat
                        Else
                            Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                        End If
                        Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                    Else
                        ' Per-piece stones are priced by stone count: 3 stones at 200 gives 600.
                        ' Their cost is by carat only when Gems_Purchase_Price_Per_Carat_Only is
                        ' "1", otherwise by count. All other stones use carat for both price and
                        ' cost.
                        If Sell_Stone_Per_Piece.Trim = "1" Then
                            If Frm_Main.Gems_Purchase_Price_Per_Carat_Only.Trim = "1" Then
                                Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                                Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                            Else
                                Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Stone_Qty.Text)
                                Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                            End If
                            Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Stone_Qty.Text)

                        Else
                            Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                        End If
                    End If
                    ' Unlike the jewelry path, the gem cost is converted with the buying rate and
                    ' the price with the selling rate, both rounded to 2 decimals.
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Secondary_Currency_Flag").ToString.Trim = "1" Then
                        If Frm_Main.Currency_Control = "Multiply" Then
                            Cost_Price = Math.Round(CDbl(Cost_Price) * CDbl(Frm_Main.LBP_RATE_Buy), 2)
                            Price = Math.Round(CDbl(Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Else
                            Cost_Price = Math.Round(CDbl(Cost_Price) / CDbl(Frm_Main.LBP_RATE_Buy), 2)
                            Price = Math.Round(CDbl(Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        End If
                    End If
                    ' Gem prices already cover the whole quantity, so Total_Price is not
                    ' multiplied again. The discount rules are the same as above. Default_Discount
                    ' is not read from ds_Gems, so it holds whatever the field already contains.
                    Total_Price = Price
                    If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                        Item_Discount = Default_Discount
                    End If
                    If Client_Discount <> "" And Client_Discount <> "0" Then
                        Item_Discount = Client_Discount
                    End If
                    If Item_Discount = "" Then Item_Discount = "0"

                    Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)

                    Category = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Category").ToString
                    CT_ID = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("CT_ID").ToString
                    Warehouse = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Warehouse").ToString
                    ' S_ID comes from Stones_Inventory for the same stock ID, read through the
                    ' DG_Temp scratch grid.
                    sql = "Select S_Id from Stones_Inventory where ID=@Stock_Id and delete_flag='0'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_Stones As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_Stones)
                    con.Close()
                    DG_Temp.DataSource = dt_Stones
                    S_ID = DG_Temp.Item(0, 0).Value.ToString
                    ' Weight_995 is zeroed because stones have no gold content. The same three
                    ' calls as the jewelry path then add the line, reload the order and clear the
                    ' results.
                    Weight_995 = "0"
                    Insert_Into_Product_Details()
                    Load_Order_Items()
                    Clear_Grid_Result()

                End If
            End If


        End If

    End Sub

End Class
