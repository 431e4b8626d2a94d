' Turns the selected inventory row into a priced order line, or prepares the form for
' purchase-order entry. It first sets empty per-gram and fixed labor amounts to zero and converts
' them to the secondary currency when that applies. It then branches on Item_Type and
' Inventory_Type. Bulk and piece purchase orders only change which inputs on P_Bulk are visible,
' or hand off to Sell_Purchase_Order_Piece. Every other case reads values by column position from
' the selected DG_Main row, computes unit price, total, discount, final price, money selling price
' and cost, and builds Invoice_Text from one or two Inventory queries, using DG_Temp as a scratch
' grid and reusing con, cmd, adp and sql. All results pass through form-level fields before
' Insert_Into_Product_Details, Load_Order_Items and Clear_Grid_Result run in that order.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.IO

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form


    Sub Proceed_With_Jewelry_Order()


        ' These fields are strings used in arithmetic through implicit conversion, so an empty
        ' value is set to "0" before it can reach the currency conversion below.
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

        ' When the secondary-currency flag is "1", the four labor amounts move into the other
        ' currency at LBP_RATE_SELL, rounded to 2 decimals. They are multiplied when
        ' Currency_Control is "Multiply" and divided otherwise. With a rate of 1500, a per-gram
        ' selling price of "2" becomes 3000 under Multiply, and 3000 becomes 2 under division.
        If Secondary_Currency_Flag.Trim = "1" Then
            If Frm_Main.Currency_Control = "Multiply" Then
                Gold_Labor_Selling_Price_Gram = Math.Round((Gold_Labor_Selling_Price_Gram) * (Frm_Main.LBP_RATE_SELL), 2)
                Fixed_Selling_Price = Math.Round((Fixed_Selling_Price) * (Frm_Main.LBP_RATE_SELL), 2)
                Gold_Labor_Cost_Price_Gram = Math.Round((Gold_Labor_Cost_Price_Gram) * (Frm_Main.LBP_RATE_SELL), 2)
                Fixed_Cost_Price = Math.Round((Fixed_Cost_Price) * (Frm_Main.LBP_RATE_SELL), 2)
            Else
                Gold_Labor_Selling_Price_Gram = Math.Round((Gold_Labor_Selling_Price_Gram) / (Frm_Main.LBP_RATE_SELL), 2)
                Fixed_Selling_Price = Math.Round((Fixed_Selling_Price) / (Frm_Main.LBP_RATE_SELL), 2)
                Gold_Labor_Cost_Price_Gram = Math.Round((Gold_Labor_Cost_Price_Gram) / (Frm_Main.LBP_RATE_SELL), 2)
                Fixed_Cost_Price = Math.Round((Fixed_Cost_Price) / (Frm_Main.LBP_RATE_SELL), 2)
            End If
        End If

        ' Bulk purchase orders only reveal the P_Bulk panel with the weight input; no price is
        ' computed or inserted on this path.
        If Item_Type = "Bulk" And Inventory_Type = "Purchase Order" Then
            P_Bulk.Visible = True

            L_Weight.Visible = True
            T_Weight.Visible = True
            ' The per-gram selling price input appears when either per-gram labor setting is "1".
            If (Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1") Then
                T_SELLING_PRICE_PER_GRAM.Visible = True
                L_SELLING_PRICE_PER_GRAM.Visible = True
            Else
                T_SELLING_PRICE_PER_GRAM.Visible = False
                L_SELLING_PRICE_PER_GRAM.Visible = False
            End If

        ElseIf Item_Type = "Piece" And Inventory_Type = "Purchase Order" Then
            ' With gold weight validation on, the weight is asked for first, so the per-gram field
            ' stays hidden and the button caption becomes "Validate".
            If Frm_Main.Gold_Weight_Validation = "1" Then

                P_Bulk.Visible = True

                L_Weight.Visible = True
                T_Weight.Visible = True
                L_SELLING_PRICE_PER_GRAM.Visible = False
                T_SELLING_PRICE_PER_GRAM.Visible = False
                B_Proceed.Text = "Validate"
            Else
                ' Per-gram labor without weight validation asks only for the per-gram price. With
                ' neither setting, the piece is sold at once through Sell_Purchase_Order_Piece and
                ' the panel stays hidden.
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
            P_Bulk.Visible = False
            ' Every read below uses SelectedRows(0), so a row must be selected. Columns are
            ' addressed by fixed index, so moving a DG_Main column changes which value lands in
            ' which field; only Warehouse is looked up by name.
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

            ' Only money amounts are converted here; the metal weights and Margin_Profit stay as
            ' read from the grid.
            If Secondary_Currency_Flag = "1" Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Total_Labor = Math.Round((Total_Labor) * (Frm_Main.LBP_RATE_SELL), 2)
                    Total_Diamonds_Stones = Math.Round((Total_Diamonds_Stones) * (Frm_Main.LBP_RATE_SELL), 2)
                    Overall_Cost = Math.Round((Overall_Cost) * (Frm_Main.LBP_RATE_SELL), 2)
                    Price = Math.Round((Price) * (Frm_Main.LBP_RATE_SELL), 2)
                    Overall_Selling = Math.Round((Overall_Selling) * (Frm_Main.LBP_RATE_SELL), 2)
                    Price_WS = Math.Round((Price_WS) * (Frm_Main.LBP_RATE_SELL), 2)
                Else
                    Total_Labor = Math.Round((Total_Labor) / (Frm_Main.LBP_RATE_SELL), 2)
                    Total_Diamonds_Stones = Math.Round((Total_Diamonds_Stones) / (Frm_Main.LBP_RATE_SELL), 2)
                    Overall_Cost = Math.Round((Overall_Cost) / (Frm_Main.LBP_RATE_SELL), 2)
                    Price = Math.Round((Price) / (Frm_Main.LBP_RATE_SELL), 2)
                    Price_WS = Math.Round((Price_WS) / (Frm_Main.LBP_RATE_SELL), 2)
                    Overall_Selling = Math.Round((Overall_Selling) / (Frm_Main.LBP_RATE_SELL), 2)
                End If
            End If

            ' A wholesaler client with a non-empty wholesale price gets that price as the unit
            ' price. This runs after the conversion above, so Price_WS has gone through the same
            ' currency rule as Price.
            If Wholesaler = "1" And Price_WS <> "" Then
                Price = Price_WS
            End If


            ' Empty silver and platinum weights become "0" so the metal-value sums below can be
            ' evaluated.
            If Equivalent_Platinum = "" Then
                Equivalent_Platinum = "0"
            End If
            If Equivalent_Silver_952 = "" Then
                Equivalent_Silver_952 = "0"
            End If
            ' Column 30 chooses the pricing model: "1" keeps the stored price, and anything else
            ' rebuilds the price from metal weights and current metal rates.
            Fixed_Selling_Price_Flag = DG_Main.Item(30, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            ' Expresses the 18K gold weight as gold of 995 fineness: 10 g of 18K gives 10 × 750 /
            ' 995 ≈ 7.54 g. A non-empty Main_Gold_Fund_Type rescales it to that fineness, so with
            ' 999 the result is 7.54 × 995 / 999 ≈ 7.51 g, which equals weight × 750 / fund type.
            Weight_995 = Equivalent_Gold_18K * 750 / 995
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
            End If
            ' If column 32 cannot be read, the flag is treated as "0", so the cost falls through
            ' to the weight-based formula further down.
            Try
                Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Catch
                Fixed_Cost_Price_Flag = "0"
            End Try

            Dim dt_String As DataTable

            ' Fixed selling price: the stored unit price times the quantity in T_Qty is the total
            ' before discount.
            If Fixed_Selling_Price_Flag = "1" Then
                Total_Price = Price * T_Qty.Text
                ' Discount precedence: the default discount applies when the discount type is
                ' "DEFAULT DISC", and a client discount that is neither empty nor "0" then
                ' overrides it. If neither applies, Item_Discount keeps the value it already held,
                ' and an empty value becomes "0".
                If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                    Item_Discount = Default_Discount
                End If
                If Client_Discount <> "" And Client_Discount <> "0" Then
                    Item_Discount = Client_Discount
                End If
                If Item_Discount = "" Then
                    Item_Discount = "0"
                End If
                ' The discount is a percentage of the total: price 200, quantity 3 and discount 10
                ' give 600 − 600 × 0.01 × 10 = 540.
                Final_Price = Total_Price - Total_Price * 0.01 * Item_Discount
                Unit_Selling_Price = Price

                ' Money_Selling_Price is the non-gold part of the sale: Overall_Selling plus
                ' silver and platinum valued at their selling rates.
                Money_Selling_Price = Overall_Selling + Equivalent_Silver_952 * Frm_Main.Silver_925_Selling + Equivalent_Platinum * Frm_Main.Platinum_Selling
                ' The margin is applied only when the skip setting is "0" and a margin is present.
                ' Multiplier 1.2 turns 100 into 120, and Percentage 20 also gives 100 + 100 × 0.01
                ' × 20 = 120. Any other mode leaves the amount unchanged.
                If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                    If Margin_Profit <> "" Then
                        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                            Money_Selling_Price = Money_Selling_Price * Margin_Profit
                        Else
                            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                                Money_Selling_Price = Money_Selling_Price + Money_Selling_Price * 0.01 * Margin_Profit
                            End If
                        End If
                    End If
                End If
                Money_Selling_Price = Money_Selling_Price * T_Qty.Text
            Else
                Dim G_Price As String
                G_Price = Frm_Main.Gold_Selling_18K
                If Overall_Selling = "" Then
                    Overall_Selling = "0"
                End If
                ' When weight calculations are skipped, price and money selling price are both
                ' just Overall_Selling, and the metal weights are ignored.
                If (Skip_Weight_Calculations.Trim = "1") Then
                    Price = Overall_Selling
                    Money_Selling_Price = Overall_Selling
                Else
                    ' Otherwise the unit price adds all three metals at current selling rates to
                    ' Overall_Selling, while Money_Selling_Price leaves gold out. With 5 g of 18K
                    ' at 60, no silver or platinum and Overall_Selling 100, Price is 400 and
                    ' Money_Selling_Price is 100.
                    Price = Equivalent_Gold_18K * Frm_Main.Gold_Selling_18K + Equivalent_Silver_952 * Frm_Main.Silver_925_Selling + Equivalent_Platinum * Frm_Main.Platinum_Selling + Overall_Selling
                    Money_Selling_Price = Overall_Selling + Equivalent_Silver_952 * Frm_Main.Silver_925_Selling + Equivalent_Platinum * Frm_Main.Platinum_Selling
                End If
                ' Here the margin scales both values, again only when the skip setting is "0".
                ' Continuing the example, Multiplier 1.5 gives 600 and 150, and Percentage 25
                ' gives 500 and 125.
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                        Money_Selling_Price = Money_Selling_Price * Margin_Profit
                        Price = Price * Margin_Profit
                    End If

                Else
                    If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                            Money_Selling_Price = Money_Selling_Price + Money_Selling_Price * 0.01 * Margin_Profit
                            Price = Price + Price * 0.01 * Margin_Profit
                        End If

                    End If
                End If
                ' The unit price is captured after the margin and before quantity; the discount
                ' rules and the percentage formula that follow match the fixed-price branch.
                Unit_Selling_Price = Price
                Total_Price = Price * T_Qty.Text
                Money_Selling_Price = Money_Selling_Price * T_Qty.Text
                If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
                    Item_Discount = Default_Discount
                End If
                If Client_Discount <> "" And Client_Discount <> "0" Then
                    Item_Discount = Client_Discount
                End If
                If Item_Discount = "" Then
                    Item_Discount = "0"
                End If

                Final_Price = Total_Price - Total_Price * 0.01 * Item_Discount
            End If

            If Equivalent_Platinum = "" Then
                Equivalent_Platinum = "0"
            End If
            If Equivalent_Silver_952 = "" Then
                Equivalent_Silver_952 = "0"
            End If
            ' Fixed cost takes the stored cost in column 27 and converts it with the same currency
            ' rule as the selling amounts. Cost_Extra is "0" on every path in this block.
            If Fixed_Cost_Price_Flag = "1" Then
                Cost_Price = DG_Main.Item(27, DG_Main.SelectedRows(0).Index).Value.ToString
                Cost_Extra = "0"
                If Secondary_Currency_Flag = "1" Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Cost_Price = Math.Round((Cost_Price) * (Frm_Main.LBP_RATE_SELL), 2)
                    Else
                        Cost_Price = Math.Round((Cost_Price) / (Frm_Main.LBP_RATE_SELL), 2)
                    End If
                End If
            Else
                ' Weight-based cost values the metals at buying rates rather than selling rates
                ' and adds Overall_Cost. Skipped weight calculations leave just Overall_Cost.
                If Skip_Weight_Calculations.Trim = "1" Then
                    Cost_Price = Overall_Cost
                    Cost_Extra = "0"
                Else
                    Cost_Price = Equivalent_Gold_18K * Frm_Main.Gold_Buying_18K_Real + Equivalent_Silver_952 * Frm_Main.Silver_925_Buying + Equivalent_Platinum * Frm_Main.Platinum_Buying + Overall_Cost
                    Cost_Extra = "0"
                End If
            End If

            ' Fetches S_Id and a default description made of line3 to line6 joined by " / ",
            ' ignoring deleted rows. Under SQL Server's default null handling, one NULL line makes
            ' the whole description NULL, which reads back as an empty string.
            sql = "Select S_Id, line3+' / '+line4+' / ' + line5+ ' / '+ line6 from Inventory where ID=@Stock_Id and delete_flag='0'
                                "
            cmd = New SqlCommand(sql, con)
            ' A Nothing Stock_Id is sent as an empty string rather than as a null parameter.
            cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
            adp = New SqlDataAdapter(cmd)
            dt_String = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_String)
            con.Close()
            ' Results are read back through DG_Temp cells at row 0, so the query is expected to
            ' return the item's row.
            DG_Temp.DataSource = dt_String
            S_ID = DG_Temp.Item(0, 0).Value.ToString
            Invoice_Text = DG_Temp.Item(1, 0).Value.ToString

            ' Migrated items and Diamond or Gold purchase-order items rebuild the description from
            ' the structured metal and stone columns, replacing the line3 to line6 text.
            If Migrated_Flag = "1" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
                ' Column positions used below: 0–1 first metal type and weight, 2–3 second metal
                ' type and weight, 4–5, 6–7 and 8–9 carat and stone count for the MD, OD and CS
                ' groups, 10–12 their prefixes, 13–14 tagged weights, 15–17 their specs.
                sql = "Select G_Stock_Type,G_Weight_Gold,G_Stock_Type2,G_Weight_Gold2, MD_Carat, MD_Stones_Qty, OD_Carat, OD_Stones_Qty,CS_Carat, CS_Stones_Qty 
                                    ,Prefix1,Prefix2,Prefix3,G_Tagged_Weight_Gold,G_Tagged_Weight_Gold2,MD_Specs,OD_Specs,CS_Specs from Inventory where ID=@Stock_Id "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt_Temp As DataTable 'Temp Data Table
                dt_Temp = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_Temp)
                con.Close()
                DG_Temp.DataSource = dt_Temp
                Try
                    ' The tagged weight in column 13 is preferred over column 1. If the tagged
                    ' weight is empty and column 1 is positive but weights are hidden, the
                    ' line3–line6 text is kept. A non-numeric weight drops into the Catch,
                    ' which blanks the description.
                    If DG_Temp.Item(13, 0).Value.ToString <> "" AndAlso DG_Temp.Item(13, 0).Value.ToString > 0 Then
                        If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                            ' A tagged weight of 12.345 appears as the stock type followed by
                            ' "12.35g".
                            Invoice_Text = DG_Temp.Item(0, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(13, 0).Value.ToString), 2) & "g"
                        Else
                            Invoice_Text = DG_Temp.Item(0, 0).Value.ToString
                        End If
                    ElseIf DG_Temp.Item(1, 0).Value.ToString > 0 Then
                        If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                            Invoice_Text = DG_Temp.Item(0, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(1, 0).Value.ToString), 2) & "g"
                        End If
                    Else
                        Invoice_Text = ""
                    End If
                Catch
                    Invoice_Text = ""
                End Try
                Try
                    ' The second metal is appended only when weights are shown, again preferring
                    ' its tagged weight. Any conversion error leaves the text as it was.
                    If Frm_Main.Show_Weight_Gold_Sales_Invoice.Trim = "1" Then
                        If DG_Temp.Item(14, 0).Value.ToString <> "" AndAlso DG_Temp.Item(14, 0).Value.ToString > 0 Then
                            Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(14, 0).Value.ToString), 2) & "g"
                        ElseIf DG_Temp.Item(3, 0).Value.ToString > 0 Then
                            Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(2, 0).Value.ToString & " " & Math.Round(CDbl(DG_Temp.Item(3, 0).Value.ToString), 2) & "g"
                        End If
                    End If

                Catch

                End Try
                ' With inline stone details, each of the three groups is appended as " /
                ' prefix:carat ct-count st specs", with carat rounded to 3 places. Prefix P,
                ' 0.4567 ct, 12 stones and specs S give " / P:0.457ct-12st S". Each group has its
                ' own Try, so a null or non-numeric carat skips only that group.
                If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "0" Then
                    Try
                        ' A zero carat omits the carat part but still lets the stone count and
                        ' specs be appended.
                        If CDbl(DG_Temp.Item(4, 0).Value) <> 0 Then
                            Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(10, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(4, 0).Value.ToString), 3) & "ct"
                        End If
                        ' The inner Try lets a bad stone count fail without losing the carat
                        ' already added.
                        Try
                            If CDbl(DG_Temp.Item(5, 0).Value.ToString) <> 0 Then
                                Invoice_Text = Invoice_Text & "-" & DG_Temp.Item(5, 0).Value.ToString & "st"
                            End If
                        Catch

                        End Try
                        If DG_Temp.Item(15, 0).Value.ToString <> "" Then
                            Invoice_Text = Invoice_Text & " " & DG_Temp.Item(15, 0).Value.ToString
                        End If


                    Catch

                    End Try
                    Try
                        If CDbl(DG_Temp.Item(6, 0).Value) <> 0 Then
                            Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(11, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(6, 0).Value.ToString), 3) & "ct"
                        End If
                        Try
                            If CDbl(DG_Temp.Item(7, 0).Value.ToString) <> 0 Then
                                Invoice_Text = Invoice_Text & "-" & DG_Temp.Item(7, 0).Value.ToString & "st"
                            End If
                        Catch

                        End Try
                        If DG_Temp.Item(16, 0).Value.ToString <> "" Then
                            Invoice_Text = Invoice_Text & " " & DG_Temp.Item(16, 0).Value.ToString
                        End If


                    Catch

                    End Try
                    Try
                        If CDbl(DG_Temp.Item(8, 0).Value) <> 0 Then
                            Invoice_Text = Invoice_Text & " / " & DG_Temp.Item(12, 0).Value.ToString.Trim & ":" & Math.Round(CDbl(DG_Temp.Item(8, 0).Value.ToString), 3) & "ct"
                        End If
                        Try
                            If CDbl(DG_Temp.Item(9, 0).Value.ToString) <> 0 Then
                                Invoice_Text = Invoice_Text & "-" & DG_Temp.Item(9, 0).Value.ToString & "st"
                            End If
                        Catch

                        End Try
                        If DG_Temp.Item(17, 0).Value.ToString <> "" Then
                            Invoice_Text = Invoice_Text & " " & DG_Temp.Item(17, 0).Value.ToString
                        End If

                    Catch

                    End Try
                ElseIf Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                    ' With stone details on, the description comes from the
                    ' Inventory_Stone_Details rows linked through Inv_ST_MID, one line per stone.
                    ' Grouping by type sums carat and stone counts across rows that share stone
                    ' type, clarity, cut, colour, certificate, weight kind and dimensions.
                    ' Non-numeric carat or stone values count as 0.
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
                        ' Ungrouped, every detail row yields its own line. In both queries FOR XML
                        ' PATH joins the lines with char(10) and STUFF removes the leading one. A
                        ' zero stone count is dropped, and Approximate_Weight '1' chooses the
                        ' approximate-weight label.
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
                    ' A failed query is caught and the connection is closed in its own Try, so con
                    ' is not left open for the next query on the form. The description built so
                    ' far is kept.
                    Try

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Stock_Id", If(Stock_Id, ""))
                        adp = New SqlDataAdapter(cmd)
                        Dim dt_String2 As DataTable 'Temp Data Table
                        dt_String2 = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt_String2)
                        con.Close()
                        Try

                            ' The query returns one row holding the joined specs. They go on a new
                            ' line after any existing text, and a failure here leaves the text
                            ' unchanged.
                            If dt_String2.Rows.Count > 0 Then

                                If Invoice_Text <> "" Then
                                    Invoice_Text += vbNewLine + dt_String2.Rows(0).ItemArray(0)
                                Else
                                    Invoice_Text = dt_String2.Rows(0).ItemArray(0)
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
            ' Insert_Into_Product_Details takes no arguments, so the weights, prices, discount,
            ' cost and description set above must all be in place before it is called.
            ' Load_Order_Items and Clear_Grid_Result run only after it.
            Gold_Weight = Equivalent_Gold_18K
            Silver_Weight = Equivalent_Silver_952
            Platinum_Weight = Equivalent_Platinum
            Insert_Into_Product_Details()


            Load_Order_Items()
            Clear_Grid_Result()
        End If


    End Sub


End Class
