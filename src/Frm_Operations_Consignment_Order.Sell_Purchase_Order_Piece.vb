' Prices one stock piece for sale on a consignment order and records it. A per-gram selling price
' comes from the stock type and the rates held on Frm_Main, and then loss, margin and discount are
' applied to it. The cost price comes either from Frm_Main's buying rates or, when the selected
' row's fixed-cost flag is set, from a price in DG_Main. The method then looks up S_ID in
' Inventory, moves the weight into the gold, silver or platinum field, and builds invoice text
' before inserting the detail and refreshing the order. All inputs and results pass through shared
' form fields, so Stock_Type, Gold_Weight, Loss, Margin_Profit and the discount fields must be set
' before the call, and the call overwrites them.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Consignment_Order
    Inherits Form
#Region "SELL PURCHASE ORDER PIECE"
    Public Sub Sell_Purchase_Order_Piece()
        Dim dt As DataTable
        ' Weight_995 starts as the string "0", and the later additions depend on VB converting
        ' strings to numbers late.
        Weight_995 = "0"
        ' Each named karat adds the labor price per gram to Frm_Main's selling rate for that
        ' karat, and scales Gold_Weight by that karat's Stock_Type_*_Value over 995; Silver and
        ' Platinum leave Weight_995 at zero.
        If Stock_Type = "18K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_18K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_18K_Value / 995
        ElseIf Stock_Type = "14K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_14K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_14K_Value / 995
        ElseIf Stock_Type = "9K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_9K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_9K_Value / 995
        ElseIf Stock_Type = "21K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_21K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_21K_Value / 995
        ElseIf Stock_Type = "22K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_22K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_22K_Value / 995
        ElseIf Stock_Type = "24K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_24K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_24K_Value / 995
        ElseIf Stock_Type = "Silver" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Silver_925_Selling)
            Selling_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf Stock_Type = "Platinum" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Platinum_Selling)
            Selling_Price_Gram = Frm_Main.Platinum_Selling
        ElseIf Stock_Type.Contains("K") Then
            Dim buying_Price As String
            buying_Price = Stock_Type.Replace("K", "")
            Price = Gold_Labor_Selling_Price_Gram + (Frm_Main.Gold_Selling_18K * (CInt(buying_Price)) / 18)
            Selling_Price_Gram = (Frm_Main.Gold_Selling_18K * (CInt(buying_Price)) / 18)
            Weight_995 = Weight_995 + Gold_Weight * (CInt(buying_Price)) / 23.88
        End If
        ' Loss is a percentage: a Weight_995 of 10 with a Loss of 5 becomes 10 + 10*5*0.01 = 10.5.
        If Loss <> "" Then
            Weight_995 = Weight_995 + Weight_995 * Loss * 0.01
        End If
        ' This rescales the weight to Main_Gold_Fund_Type; a fund type of 995 leaves it unchanged.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        End If
        ' The per-gram price is applied to the weight including loss, and the fixed price is
        ' added: 200 per gram, 10 g and 5% loss give 200*10.5 plus Fixed_Selling_Price. Quantity
        ' is applied later, to Total_Price.
        Price = Price * (Gold_Weight + If(Loss <> "", Gold_Weight * Loss * 0.01, 0)) + Fixed_Selling_Price
        ' Money_Selling_Price covers only the labor and fixed parts times the quantity in T_Qty,
        ' with no metal rate and no loss.
        Money_Selling_Price = ((Gold_Labor_Selling_Price_Gram * Gold_Weight) + Fixed_Selling_Price) * T_Qty.Text

        ' Price 1000 becomes 1200 under "Multiplier" with Margin_Profit 1.2, or under "Percentage"
        ' with 20. Money_Selling_Price gets the same margin only when the skip setting is "0", and
        ' any other Conf_Margin_Profit value leaves both unchanged.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price * Margin_Profit
            End If
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            Price = Price + Price * 0.01 * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price + Money_Selling_Price * 0.01 * Margin_Profit
            End If
        End If
        Total_Price = Price * T_Qty.Text
        Unit_Selling_Price = Price
        ' A client discount other than empty or "0" overrides the default discount. Otherwise the
        ' default applies under "DEFAULT DISC", and otherwise the earlier Item_Discount stays,
        ' with an empty value becoming "0".
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If
        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        ' The discount is a percentage of the total: a total of 1200 with a discount of 10 gives
        ' 1200 - 120 = 1080.
        Final_Price = Total_Price - Total_Price * 0.01 * Item_Discount
        '****************************************************************************************
        'Caculate Cost_Price
        '****************************************************************************************
        Try
            ' Column 32 of the selected row holds the fixed-cost flag. Any failure reading it,
            ' such as no selected row or an empty cell, falls back to "0", which means the current
            ' buying rates are used.
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
        Catch
            Fixed_Cost_Price_Flag = "0"
        End Try
        ' This branch mirrors the selling branch but uses the "_Real" buying rates, and an
        ' unmatched type sets the cost to zero.
        If Fixed_Cost_Price_Flag = "0" Then
            If Stock_Type = "18K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_18K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_14K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_9K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_21K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_22K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_24K_Real)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Silver_925_Buying)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Platinum_Buying)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") Then
                Dim buying_Price As String
                buying_Price = Stock_Type.Replace("K", "")
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Frm_Main.Gold_Buying_18K_Real * (CInt(buying_Price)) / 18)
                Buying_Price_Gram = (Frm_Main.Gold_Buying_18K_Real * (CInt(buying_Price)) / 18)
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        Else
            ' All three values are read from column 37 of the same selected row. Unlike the flag
            ' read, this read is not guarded, so a selected row is required here.
            Dim B_Price, Buying_Price_Silver_925, Buying_Price_Platinum_900 As String
            B_Price = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Buying_Price_Silver_925 = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Buying_Price_Platinum_900 = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim

            ' The cost uses the grid price from column 37 with the karat's Stock_Type_*_Value and
            ' fixed constants in place of Frm_Main's rate. Buying_Price_Gram still records
            ' Frm_Main's buying rate.
            If Stock_Type = "18K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_18K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_14K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_9K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_21K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_22K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 32 * Frm_Main.Stock_Type_24K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Buying_Price_Silver_925 * 32 * 925 / 995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Buying_Price_Platinum_900 * 32 * 900 / 995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") Then
                Dim buying_Price As String
                buying_Price = Stock_Type.Replace("K", "")
                Cost_Price = Gold_Labor_Cost_Price_Gram + (B_Price * 0.032 * CInt(buying_Price) / 23.88)
                Buying_Price_Gram = (Frm_Main.Gold_Buying_18K_Real * (CInt(buying_Price)) / 18)
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        End If
        ' The cost uses the same loss-adjusted weight as the price, but gets no quantity, margin
        ' or discount.
        Cost_Price = Cost_Price * (Gold_Weight + If(Loss <> "", Gold_Weight * 0.01 * Loss, 0)) + Fixed_Cost_Price
        Cost_Extra = "0"
        '****************************************************************************************
        Total_Price = Price * T_Qty.Text
        ' These inputs are unchanged since the first discount pass, so Item_Discount and
        ' Final_Price come out as they did above.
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
        ' The diamond and other-stone weights are reset to "0" for this piece before the detail
        ' insert.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' The query looks up S_Id for the Inventory row with ID Stock_Id that is not flagged
        ' deleted. Finally closes the connection even when the query throws.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_Id)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The result is bound to DG_Temp and its first cell is read. If no row matches, this read
        ' fails before anything is inserted.
        DG_Temp.DataSource = dt
        S_ID = DG_Temp.Item(0, 0).Value.ToString
        ' The weight moves into the field for its metal. For Silver and Platinum this sets
        ' Gold_Weight to "0", so all pricing above must run before this step.
        If Stock_Type = "Silver" Then
            Silver_Weight = Gold_Weight
            Gold_Weight = "0"
            Platinum_Weight = "0"
        ElseIf Stock_Type = "Platinum" Then
            Platinum_Weight = Gold_Weight
            Silver_Weight = "0"
            Gold_Weight = "0"
        Else
            Silver_Weight = "0"
            Platinum_Weight = "0"
        End If
        ' At most one of the three weights is positive after the split, so the text is one segment
        ' such as "18K 12.35g" for 12.3456 g. Each Try skips its segment if a weight is not
        ' numeric.
        Invoice_Text = ""
        Try
            If Gold_Weight > 0 Then
                Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Gold_Weight), 2) & "g"
            End If
        Catch
        End Try
        Try
            If Silver_Weight > 0 Then
                Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Silver_Weight), 2) & "g"
            End If
        Catch
        End Try
        Try
            If Platinum_Weight > 0 Then
                Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Platinum_Weight), 2) & "g"
            End If
        Catch
        End Try
        ' The insert reads the shared fields set above, and then the order items are reloaded and
        ' the grid result is cleared.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
    End Sub
#End Region
End Class
