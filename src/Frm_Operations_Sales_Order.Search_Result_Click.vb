' Turns a clicked row of the search-result grid DG_Main into a line on the current sales order.
' The handler first checks that a client, a sales source when required and a quantity are present,
' and looks up whether the barcode is on the exclusion list. It then branches on the inventory
' radio buttons. Jewelry and services rows are priced from metal weights, market rates, labor,
' margin and discount, and gems rows from carat or stone count. Both paths fill the form's shared
' fields (prices, weights, Invoice_Text, S_ID and so on) before calling
' Insert_Into_Product_Details, then Load_Order_Items and Clear_Grid_Result, in that order. Some
' purchase-order rows instead open the P_Bulk panel or go to Sell_Purchase_Order_Piece and add
' nothing here.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing.Printing

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every query below opens and closes the shared connection con itself, and all results land in
    ''' form-level fields that the insert routine reads afterwards.
    ''' </summary>
    Sub DG_Main_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Main.CellContentClick


        ' Opening a SqlConnection that is already open throws, so any connection left open is
        ' closed before the first Open below.
        If con.State = ConnectionState.Open Then
            con.Close()
        End If

        ' A click on the grid's last row does nothing; every other row is turned into an order
        ' line or rejected with a message.
        If DG_Main.SelectedRows(0).Index <> DG_Main.RowCount - 1 Then
            ' An empty C_ID means no client has been chosen, and no line may be added without one.
            If C_ID = "" Then
                SyriLix.Cls_Other_Functions.LocalizedMsgBox("Client Selection is Mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The source is required only when the main form's setting is "1"; both operands of
            ' And are always evaluated.
            If CB_Source.Text = "" And Frm_Main.Sales_Source_Mandatory = "1" Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Source is mandatory!")
                Exit Sub
            End If

            ' An empty quantity becomes 1 so the CInt and CDbl conversions of T_Qty.Text below
            ' have a number to work on; any other non-numeric text still makes those conversions
            ' throw.
            If T_Qty.Text = "" Then
                T_Qty.Text = "1"
            End If

            ' Most grid reads in this handler use fixed column positions, so reordering or
            ' inserting columns in DG_Main changes which value lands in which field.
            Stock_Id = DG_Main.Item(4, DG_Main.SelectedRows(0).Index).Value.ToString

            Barcode = DG_Main.Item("Barcode", DG_Main.SelectedRows(0).Index).Value.ToString

            Skip_Weight_Calculations = DG_Main.Item("Skip_Weight_Calculations", DG_Main.SelectedRows(0).Index).Value.ToString

            ' Exclude_Flag is reset on every click and becomes "1" only when the barcode has at
            ' least one row in the exclusion table; "1" lifts the stock-quantity check below.
            Exclude_Flag = "0"
            sql = "Select count(*) from  Inventory_Barcode_Exclude where barcode =@Barcode "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", Barcode)
            adp = New SqlDataAdapter(cmd)
            Dim ds7 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds7)
            con.Close()
            ' Count(*) always returns exactly one row, so Rows(0) exists even when the barcode is
            ' not listed.
            If ds7.Rows(0).ItemArray(0) > 0 Then
                Exclude_Flag = "1"
            End If

            ' Jewelry and services rows share this pricing path; gems rows use the ElseIf branch
            ' further down.
            If RB_Jewelry_Inventory.Checked Or RB_Services.Checked Then
                Item_Type = DG_Main.Item(9, DG_Main.SelectedRows(0).Index).Value.ToString
                ' The stock check is skipped for Bulk items and when Shopify_Flag or Exclude_Flag
                ' is "1". Example: quantity 3 against 2 in column 10 for a Piece item with both
                ' flags "0" shows the message and adds nothing.
                If CInt(T_Qty.Text) > CInt(DG_Main.Item(10, DG_Main.SelectedRows(0).Index).Value.ToString) And Item_Type <> "Bulk" And Shopify_Flag <> "1" And Exclude_Flag <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Selected Qty doesn't exist in stock", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Migrated_Flag is assigned only when the main form reports "True"; otherwise it
                ' keeps the value left by an earlier click. Example: a migration boundary ID of
                ' 5000 and stock ID 4200 give "1", which later selects the detailed invoice text.
                Migrated = Frm_Main.Migrated.Trim
                Migrated_INV_ID = Frm_Main.Migration_Inventory_ID
                If Migrated = "True" Then
                    If CInt(Stock_Id) < CInt(Migrated_INV_ID) Then
                        Migrated_Flag = "1"
                    Else
                        Migrated_Flag = "0"
                    End If
                End If

                Category = DG_Main.Item(6, DG_Main.SelectedRows(0).Index).Value.ToString

                Stock_Description = DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString

                ' With this setting on, color and size are appended when present, e.g. "Ring"
                ' becomes "Ring - Gold Color Yellow - Size 7". Each Try ignores a missing column
                ' or empty cell and leaves the description as it was.
                If Frm_Main.Sales_Description_With_Color_Size.Trim = "1" Then
                    Try
                        If DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                            Stock_Description &= " - Gold Color " & DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString
                        End If
                    Catch
                    End Try
                    Try
                        If DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString <> "" Then
                            Stock_Description &= " - Size " & DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString
                        End If
                    Catch
                    End Try
                End If

                ' This runs after the color and size step, so when the setting is "1" the category
                ' replaces the whole description, appended parts included.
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

                ' Platinum is read from column 35, well apart from the gold and silver columns 22
                ' and 23.
                T_Equivalent_Platinum = DG_Main.Item(35, DG_Main.SelectedRows(0).Index).Value.ToString
                ' Secondary_Currency_Flag "1" marks a row whose prices must be converted with the
                ' main form's exchange rate before use.
                Secondary_Currency_Flag = DG_Main.Item(41, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                CT_ID = DG_Main.Item(31, DG_Main.SelectedRows(0).Index).Value.ToString
                Default_Discount = DG_Main.Item(42, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                Warehouse = DG_Main.Item("Warehouse", DG_Main.SelectedRows(0).Index).Value.ToString.Trim

                Inventory_Color = DG_Main.Item("G_Color", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                Inventory_Size = DG_Main.Item("G_Size", DG_Main.SelectedRows(0).Index).Value.ToString.Trim

                ' Empty price cells become "0" so the CDbl conversions in the currency step do not
                ' fail on them.
                If Fixed_Cost_Price = "" Then
                    Fixed_Cost_Price = "0"
                End If

                If Fixed_Selling_Price = "" Then
                    Fixed_Selling_Price = "0"
                End If

                If Gold_Labor_Cost_Price_Gram = "" Then
                    Gold_Labor_Cost_Price_Gram = "0"
                End If
                If Gold_Labor_Selling_Price_Gram = "" Then
                    Gold_Labor_Selling_Price_Gram = "0"
                End If

                If Gold_Labor_Cost_Price_Gram = "" Then
                    Gold_Labor_Cost_Price_Gram = "0"
                End If

                ' Direction depends on Currency_Control: "Multiply" multiplies by LBP_RATE_SELL,
                ' and any other value divides by it, each rounded to 2 decimals. Example: a fixed
                ' selling price of 100 at rate 1.5 becomes 150 when multiplying and 66.67 when
                ' dividing. The Double results are stored back into the string fields.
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

                ' Bulk purchase-order items only reveal the weight panel, plus the per-gram price
                ' field when either per-gram labor setting is "1"; Insert_Into_Product_Details is
                ' not called on this path, so no line is added by this click.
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
                    ' With weight validation on, a Piece purchase-order item shows the weight
                    ' inputs without the per-gram price, and the proceed button is relabeled
                    ' "Validate".
                    If Frm_Main.Gold_Weight_Validation = "1" Then
                        P_Bulk.Visible = True
                        L_Weight.Visible = True
                        T_Weight.Visible = True

                        L_SELLING_PRICE_PER_GRAM.Visible = False
                        T_SELLING_PRICE_PER_GRAM.Visible = False
                        B_Proceed.Text = "Validate"
                    Else
                        ' With per-gram labor pricing on, the panel opens without the weight
                        ' fields and the cursor moves to the per-gram selling price box.
                        If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Then
                            P_Bulk.Visible = True
                            L_Weight.Visible = False
                            T_Weight.Visible = False

                            T_SELLING_PRICE_PER_GRAM.Focus()
                        Else
                            P_Bulk.Visible = False
                            ' Otherwise Sell_Purchase_Order_Piece handles the sale, again without
                            ' the insert sequence at the end of this branch.
                            Sell_Purchase_Order_Piece()
                        End If
                    End If
                Else
                    ' Every other combination of item type and inventory type is priced in this
                    ' block and added to the order at its end.
                    P_Bulk.Visible = False
                    Weight_Diamond_A = DG_Main.Item(14, DG_Main.SelectedRows(0).Index).Value.ToString
                    Weight_Diamond_b = DG_Main.Item(15, DG_Main.SelectedRows(0).Index).Value.ToString
                    Weight_OS = DG_Main.Item(16, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Gold_18K = DG_Main.Item(22, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Silver_952 = DG_Main.Item(23, DG_Main.SelectedRows(0).Index).Value.ToString
                    Total_Labor = DG_Main.Item(24, DG_Main.SelectedRows(0).Index).Value.ToString
                    Total_Diamonds_Stones = DG_Main.Item(25, DG_Main.SelectedRows(0).Index).Value.ToString
                    Overall_Cost = DG_Main.Item(26, DG_Main.SelectedRows(0).Index).Value.ToString


                    ' Column 28 overrides the margin value read from column 21 earlier.
                    Margin_Profit = DG_Main.Item(28, DG_Main.SelectedRows(0).Index).Value.ToString

                    Price = DG_Main.Item(29, DG_Main.SelectedRows(0).Index).Value.ToString
                    Equivalent_Platinum = DG_Main.Item(35, DG_Main.SelectedRows(0).Index).Value.ToString
                    Overall_Selling = DG_Main.Item(36, DG_Main.SelectedRows(0).Index).Value.ToString
                    Warehouse = DG_Main.Item("Warehouse", DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                    Price_WS = DG_Main.Item(44, DG_Main.SelectedRows(0).Index).Value.ToString
                    ' Only money amounts are converted here; the metal weight fields stay as read.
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

                    ' Wholesale clients get the wholesale price when the row has one; this comes
                    ' after conversion, so both prices are already in the same currency.
                    If Wholesaler = "1" And Price_WS <> "" Then
                        Price = Price_WS
                    End If

                    If Equivalent_Platinum = "" Then
                        Equivalent_Platinum = "0"
                    End If
                    If Equivalent_Silver_952 = "" Then
                        Equivalent_Silver_952 = "0"
                    End If
                    Fixed_Selling_Price_Flag = DG_Main.Item(30, DG_Main.SelectedRows(0).Index).Value.ToString.Trim

                    ' Converts the 18K-equivalent weight to 995 fineness (weight × 750 / 995),
                    ' then to the main gold fund's fineness when one is set. Example: 10 g at 18K
                    ' gives 7.538 g, and with a fund type of 999 that becomes 10 × 750 / 999 =
                    ' 7.508 g.
                    Weight_995 = CDbl(Equivalent_Gold_18K) * 750 / 995
                    If Frm_Main.Main_Gold_Fund_Type <> "" Then
                        Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
                    End If

                    ' A missing or unreadable column 32 leaves the cost-price flag at "0", so cost
                    ' is then computed from weights and rates.
                    Try
                        'Fixed Cost Price
                        Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
                    Catch
                        Fixed_Cost_Price_Flag = "0"
                    End Try
                    ' A fixed selling price is used as stored and multiplied by the quantity. For
                    ' the discount, the item's default applies under "DEFAULT DISC", and a client
                    ' discount that is neither empty nor "0" overrides it; otherwise Item_Discount
                    ' keeps its current value. Example: price 200, quantity 2 and a 10 discount
                    ' give a total of 400 and a final price of 360.
                    If Fixed_Selling_Price_Flag = "1" Then
                        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
                        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                            Item_Discount = Default_Discount
                        End If
                        If Client_Discount <> "" And Client_Discount <> "0" Then
                            Item_Discount = Client_Discount
                        End If

                        If Item_Discount = "" Then
                            Item_Discount = "0"
                        End If
                        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)

                        Unit_Selling_Price = Price
                        ' The money part of the price is the stored overall selling amount plus
                        ' silver and platinum weights times their selling rates; gold weight is
                        ' not part of it.
                        Money_Selling_Price = CDbl(Overall_Selling) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling)
                        ' The margin is applied only when the skip setting is "0" and the row has
                        ' a margin: "Multiplier" multiplies, "Percentage" adds that percent, and
                        ' any other setting leaves the amount unchanged. Example: 100 with margin
                        ' 20 under Percentage gives 120.
                        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                            If Margin_Profit <> "" Then
                                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                                    Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit)
                                Else
                                    If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                                        Money_Selling_Price = CDbl(Money_Selling_Price) + CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)
                                    End If
                                End If
                            End If
                        End If
                        Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(T_Qty.Text)
                    Else

                ' Despite its indentation, this block is the Else of the fixed-selling-price test
                ' above: the price is built from metal weights and the current market rates.
                Dim Gold_Selling_Carat As String
                Gold_Selling_Carat = Frm_Main.Gold_Selling_18K
                If Overall_Selling = "" Then
                    Overall_Selling = "0"
                End If
                ' Rows flagged to skip weight calculations use the stored overall selling amount
                ' both as the price and as the money part.
                If Skip_Weight_Calculations.Trim = "1" Then
                    Price = Overall_Selling
                    Money_Selling_Price = Overall_Selling
                Else
                    ' Example: 5 g 18K equivalent at a rate of 60, no silver or platinum, and 50
                    ' overall selling give a price of 350 and a money part of 50, since only the
                    ' price includes the gold term.
                    Price = CDbl(Equivalent_Gold_18K) * CDbl(Frm_Main.Gold_Selling_18K) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling) + CDbl(Overall_Selling)
                    Money_Selling_Price = CDbl(Overall_Selling) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Selling) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Selling)

                End If

                        ' In this branch the margin is applied to both the price and the money
                        ' part, with no test for an empty margin. Example: Multiplier 1.2 turns
                        ' 350 into 420 and 50 into 60.
                        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then

                            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                                Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit)
                                Price = CDbl(Price) * CDbl(Margin_Profit)
                            End If
                        Else
                            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                                If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                                    Money_Selling_Price = CDbl(Money_Selling_Price) + CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)
                                    Price = CDbl(Price) + CDbl(Price) * 0.01 * CDbl(Margin_Profit)
                                End If
                            End If
                        End If

                        ' The unit price is recorded after the margin but before the quantity and
                        ' discount; the totals and discount below follow the same rules as the
                        ' fixed-price branch.
                        Unit_Selling_Price = Price
                        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
                        Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(T_Qty.Text)
                        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                            Item_Discount = Default_Discount
                        End If
                        If Client_Discount <> "" And Client_Discount <> "0" Then
                            Item_Discount = Client_Discount
                        End If

                        If Item_Discount = "" Then
                            Item_Discount = "0"
                        End If
                        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
                    End If

                    If Equivalent_Platinum = "" Then
                        Equivalent_Platinum = "0"
                    End If

                    If Equivalent_Silver_952 = "" Then
                        Equivalent_Silver_952 = "0"
                    End If

                    ' With a fixed cost price, cost comes from column 27 and gets the same
                    ' currency conversion as the selling prices; Cost_Extra is always "0" on this
                    ' path.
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

                        ' Otherwise cost is the stored overall cost, or metal weights times buying
                        ' rates plus that overall cost. Example: 5 g at 55 plus 40 gives 315.
                        If Skip_Weight_Calculations.Trim = "1" Then
                            Cost_Price = Overall_Cost
                            Cost_Extra = "0"

                        Else
                            Cost_Price = CDbl(Equivalent_Gold_18K) * CDbl(Frm_Main.Gold_Buying_18K_Real) + CDbl(Equivalent_Silver_952) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(Equivalent_Platinum) * CDbl(Frm_Main.Platinum_Buying) + CDbl(Overall_Cost)
                            Cost_Extra = "0"
                        End If
                    End If

                    ' The four description lines are joined with " / " as the default invoice
                    ' text. Under SQL Server's default settings, a NULL in any of them makes the
                    ' whole joined value NULL, which ToString turns into an empty string.
                    sql = "Select S_Id, line3+' / '+line4+' / ' + line5+ ' / '+ line6 from Inventory where ID=@Stock_Id and delete_flag='0'
                                "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim ds4 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds4)
                    con.Close()
                    ' DG_Temp acts only as a reader for query results; Item(0, 0) assumes the
                    ' stock row exists and is not marked deleted.
                    DG_Temp.DataSource = ds4
                    S_ID = DG_Temp.Item(0, 0).Value.ToString
                    Invoice_Text = DG_Temp.Item(1, 0).Value.ToString
                    ' Migrated items and Diamond PO or Gold PO items get a rebuilt invoice text.
                    ' Result columns 0–3 hold two metal types and weights, 4–9 the MD, OD and CS
                    ' carats and stone counts, 10–12 the prefixes, 13–14 the tagged weights and
                    ' 15–17 the specs.
                    If Migrated_Flag = "1" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                        sql = "Select G_Stock_Type,G_Weight_Gold,G_Stock_Type2,G_Weight_Gold2, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty,CS_Carat, CS_Stones_Qty 
                                    ,Prefix1,Prefix2,Prefix3,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,MD_Specs,OD_Specs,CS_Specs from Inventory where ID=@Stock_Id "
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                        adp = New SqlDataAdapter(cmd)
                        Dim ds6 As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds6)
                        con.Close()
                        DG_Temp.DataSource = ds6

                        ' For the first metal, a tagged weight above zero takes precedence over
                        ' the plain weight. Example: type "18K" with a tagged weight of 4.256 and
                        ' the show-weight setting on gives "18K 4.26g". If only the plain weight
                        ' is set and the setting is off, the joined description text is kept. With
                        ' no weight, or a conversion error, the text is cleared.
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

                        ' The second metal is appended only when the show-weight setting is on,
                        ' again preferring the tagged weight, e.g. " / 14K 2.1g"; any conversion
                        ' error leaves the text unchanged.
                        Try

                            If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then

                                If CDbl(DG_Temp.Item(14, 0).Value.ToString) > 0 Then
                                    Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(14, 0).Value.ToString), 2) & "g"

                                ElseIf CDbl(DG_Temp.Item(3, 0).Value.ToString) > 0 Then
                                    Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(3, 0).Value.ToString), 2) & "g"

                                End If

                            End If


                        Catch
                        End Try

                        ' With stone details off, each of the MD, OD and CS groups appends " /
                        ' prefix:carat ct", its stone count and its specs. Example: prefix "D",
                        ' 0.5 carat and 12 stones add " / D:0.5ct-12st". Each group has its own
                        ' Try, so an empty or NULL carat skips only that group.
                        If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                            Try
                                If CDbl(DG_Temp.Item(4, 0).Value) <> 0 Then
                                    Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(10, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(4, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(5, 0).Value.ToString) <> "0" Then
                                        Invoice_Text &= "-" & DG_Temp.Item(5, 0).Value.ToString & "st"
                                    End If
                                Catch
                                End Try
                                If DG_Temp.Item(15, 0).Value.ToString <> "" Then
                                    Invoice_Text &= " " & DG_Temp.Item(15, 0).Value.ToString
                                End If
                            Catch
                            End Try

                            Try
                                If CDbl(DG_Temp.Item(6, 0).Value) <> 0 Then
                                    Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(11, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(6, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(7, 0).Value.ToString) <> "0" Then
                                        Invoice_Text &= "-" & DG_Temp.Item(7, 0).Value.ToString & "st"
                                    End If
                                Catch
                                End Try
                                If DG_Temp.Item(16, 0).Value.ToString <> "" Then
                                    Invoice_Text &= " " & DG_Temp.Item(16, 0).Value.ToString
                                End If
                            Catch
                            End Try

                            Try
                                If CDbl(DG_Temp.Item(8, 0).Value) <> 0 Then
                                    Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(12, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(8, 0).Value.ToString), 3) & "ct"
                                End If
                                Try
                                    If CDbl(DG_Temp.Item(9, 0).Value.ToString) <> "0" Then
                                        Invoice_Text &= "-" & DG_Temp.Item(9, 0).Value.ToString & "st"
                                    End If
                                Catch
                                End Try
                                If DG_Temp.Item(17, 0).Value.ToString <> "" Then
                                    Invoice_Text &= " " & DG_Temp.Item(17, 0).Value.ToString
                                End If
                            Catch
                            End Try
                        Else
                            ' With stone details on, one text line is built per stone-detail row
                            ' linked to the item through Inv_ST_MID. FOR XML PATH joins the lines,
                            ' each prefixed with char(10), and STUFF removes the first character,
                            ' so lines end up separated by single line breaks.
                            If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                                ' The grouped variant sums carats and stone counts over rows that
                                ' share stone type, clarity, cut, color, certificate, approximate
                                ' flag and dimensions. The other variant lists each detail row on
                                ' its own line.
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

                                ' The stone text goes on a new line after any existing invoice
                                ' text. Any error is swallowed and con is closed, so the order
                                ' line is still added without stone details.
                                Try
                                    cmd = New SqlCommand(sql, con)
                                    cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                                    adp = New SqlDataAdapter(cmd)
                                    Dim ds10 As New DataTable
                                    con.Open()
                                    adp.SelectCommand.ExecuteNonQuery()
                                    adp.Fill(ds10)
                                    con.Close()
                                    Try
                                        If ds10.Rows.Count > 0 Then
                                            If Invoice_Text <> "" Then
                                                Invoice_Text += vbNewLine + ds10.Rows(0).ItemArray(0)
                                            Else
                                                Invoice_Text = ds10.Rows(0).ItemArray(0)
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
                    End If
                    ' The insert routine reads these weight fields, so they are set from the
                    ' equivalent weights just before it runs.
                    Gold_Weight = Equivalent_Gold_18K
                    Silver_Weight = Equivalent_Silver_952
                    Platinum_Weight = Equivalent_Platinum
                    ' The insert uses all the fields set above. The order list is reloaded only
                    ' after the insert so it shows the new line, and the search results are
                    ' cleared last.
                    Insert_Into_Product_Details()
                    Load_Order_Items()
                    Clear_Grid_Result()
                End If
            ElseIf RB_Gems_Inventory.Checked Then

                ' The gems path reads from ds_Gems by the selected grid row's index, so it relies
                ' on the grid rows being in the same order as the table rows.
                Sell_Stone_Per_Piece = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Sell_Stone_Per_Piece").ToString.Trim
                Parcel = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Parcel").ToString.Trim
                Certificate_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim

                Sell_Stone_Per_Piece = Sell_Stone_Per_Piece.Trim
                ' A parcel sold per piece still needs a carat value from the user.
                If Sell_Stone_Per_Piece = "1" And T_Carat.Text = "" And Parcel = "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' Certified stones always take their carat from stock, replacing whatever the user
                ' typed.
                If Certificate_Flag = "1" Then
                    T_Carat.Text = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Carat").ToString.Trim
                End If
                ' The checks run in order and stop at the first failure. Carat is required unless
                ' the stone is sold per piece or certified. Stone quantity is required when column
                ' 12 holds "0". The requested carat must not exceed column 7, so asking 1.2 ct
                ' when 1.0 ct is in stock is rejected.
                If T_Carat.Text = "" And Sell_Stone_Per_Piece <> "1" And Certificate_Flag <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                ElseIf T_Stone_Qty.Text = "" And DG_Main.Item(12, DG_Main.SelectedRows(0).Index).Value.ToString.Trim = "0" And Certificate_Flag <> "1" And Sell_Stone_Per_Piece <> "1" Then
                    Cls_Other_Functions.LocalizedMsgBox("Stone Qty is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                ElseIf Sell_Stone_Per_Piece <> "1" AndAlso IsNumeric(T_Carat.Text) AndAlso CDbl(T_Carat.Text) > CDbl(DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString) Then
                    Cls_Other_Functions.LocalizedMsgBox("Carat selected is not available in stock", MsgBoxStyle.Information, "")
                    Exit Sub
                Else
                    ' Per-piece and certified stones default to one stone when no count was
                    ' entered.
                    If (Sell_Stone_Per_Piece = "1" Or Certificate_Flag = "1") And T_Stone_Qty.Text = "" Then
                        T_Stone_Qty.Text = "1"
                    End If

                    ' The converted value is thrown away; this only confirms the carat text is
                    ' numeric.
                    Try
                        Dim Carat As String = CDbl(T_Carat.Text)

                    Catch
                        Cls_Other_Functions.LocalizedMsgBox("Carat should be a number")
                        Exit Sub
                    End Try


                    Item_Type = "STONE"

                    ' An empty stone quantity is allowed here; it is replaced with "1" when the
                    ' order quantity is set below.
                    If Not T_Stone_Qty.Text = "" Then
                        Try
                            Dim Stone_Qty As String = CDbl(T_Stone_Qty.Text)
                        Catch
                            Cls_Other_Functions.LocalizedMsgBox("Stone QTY should be a number")
                            Exit Sub
                        End Try
                    End If
                    Stock_Id = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stock_ID").ToString
                    Barcode = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Barcode").ToString
                    Stock_Description = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Description").ToString

                    ' Example text: "Carat: 0.75(ct) - Shape: Round - Size: … - Clarity: VS1 -
                    ' Color: G". Size is omitted for rows flagged NoStones_Flag, and certificate
                    ' details go on a second line.
                    Invoice_Text = "Carat: " & T_Carat.Text & "(ct)" & " - Shape: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Shape").ToString
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim <> "1" Then
                        Invoice_Text &= " - Size: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Stone_Size").ToString

                    End If
                    Invoice_Text &= " - Clarity: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Clarity").ToString & " - Color: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Color").ToString
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString <> "" Then
                        Invoice_Text &= "- FL: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("FL").ToString

                    End If
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Flag").ToString.Trim = "1" Then
                        Invoice_Text &= vbNewLine & "  Certified From: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Type").ToString & " - Certification#: " & ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Certificate_Number").ToString

                    End If
                    NoStones_Flag = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("NoStones_Flag").ToString.Trim
                    ' Stones carry no metal: the gold and per-gram fields are zeroed, and
                    ' Weight_Diamond_A holds the carat.
                    Inventory_Type = "Stones"
                    Gold_Weight = "0"
                    Weight_Diamond_A = T_Carat.Text
                    Weight_Diamond_b = "0"
                    Weight_OS = "0"
                    Buying_Price_Gram = "0"
                    Selling_Price_Gram = "0"
                    ' The order quantity becomes the stone count, or 1 when none was given.
                    If T_Stone_Qty.Text <> "" Then
                        T_Qty.Text = T_Stone_Qty.Text
                    Else
                        T_Qty.Text = "1"
                    End If

                    Unit_Cost_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString

                    ' When this setting is on and the stone is certified, the lookup call sets a
                    ' per-carat selling price. If it returns empty, the stock's discounted
                    ' per-carat selling price is used. Cost is always the per-carat purchase price
                    ' times the carat.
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

                        ' Per-piece stones are priced by stone count, e.g. 50 per stone × 4 stones
                        ' = 200. Cost is per carat or per stone depending on the main form's
                        ' purchase-price setting.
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
                            ' All other stones are priced by weight, e.g. 1000 per carat × 0.5 ct
                            ' = 500 for both the price and its cost counterpart.
                            Cost_Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Purchase_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Price = CDbl(ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString) * CDbl(T_Carat.Text)
                            Unit_Selling_Price = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Selling_Price_Carat_After_Discount").ToString
                        End If

                    End If
                    ' Converted cost uses the buying rate and converted price uses the selling
                    ' rate, each rounded to 2 decimals.
                    If ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Secondary_Currency_Flag").ToString.Trim = "1" Then
                        If Frm_Main.Currency_Control = "Multiply" Then
                            Cost_Price = Math.Round(CDbl(Cost_Price) * CDbl(Frm_Main.LBP_RATE_Buy), 2)
                            Price = Math.Round(CDbl(Price) * CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        Else
                            Cost_Price = Math.Round(CDbl(Cost_Price) / CDbl(Frm_Main.LBP_RATE_Buy), 2)
                            Price = Math.Round(CDbl(Price) / CDbl(Frm_Main.LBP_RATE_SELL), 2)
                        End If
                    End If

                    ' The price is already scaled by carat or stone count, so it is not multiplied
                    ' by the quantity again. This branch does not set Default_Discount itself and
                    ' uses the field's current value.
                    Total_Price = Price
                    If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                        Item_Discount = Default_Discount
                    End If
                    If Client_Discount <> "" And Client_Discount <> "0" Then
                        Item_Discount = Client_Discount
                    End If

                    If Item_Discount = "" Then
                        Item_Discount = "0"
                    End If
                    ' Example: a total of 500 with a 5 discount gives 475.
                    Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
                    Category = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Category").ToString
                    CT_ID = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("CT_ID").ToString
                    Warehouse = ds_Gems.Rows(DG_Main.SelectedRows(0).Index).Item("Warehouse").ToString
                    ' S_ID comes from the stones table, not the jewelry Inventory table used
                    ' above.
                    sql = "Select S_Id from Stones_Inventory where ID=@Stock_Id and delete_flag='0'"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Stock_Id", Stock_Id)
                    adp = New SqlDataAdapter(cmd)
                    Dim ds4 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(ds4)
                    con.Close()
                    DG_Temp.DataSource = ds4
                    S_ID = DG_Temp.Item(0, 0).Value.ToString
                    ' Stones have no gold, so their 995-fineness weight is zero.
                    Weight_995 = "0"

                    ' Same closing sequence as the jewelry path: insert, reload the order list,
                    ' then clear the search results.
                    Insert_Into_Product_Details()
                    Load_Order_Items()
                    Clear_Grid_Result()

                End If
            End If
        End If

    End Sub


End Class
