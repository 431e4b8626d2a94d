' Prices one per-gram quotation line for the stock picked in DG_Main and adds it to the order. It
' first fills the selling side: labour rate, weight equivalent, unit and total price with margin,
' and discount. It then fills the cost side from either current buying rates or a stored past
' labour cost. Last, it looks up the supplier, moves the weight into the right metal field, builds
' the invoice text and hands off to Insert_Into_Product_Details, Load_Order_Items and
' Clear_Grid_Result. All inputs and results pass through shared form fields such as Stock_Type,
' Gold_Weight, Loss and Fixed_Selling_Price, plus rates held on Frm_Main.
Imports System.Math
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a numeric T_Qty, a numeric per-gram textbox and Gold_Weight already set for non-Bulk
    ''' items, because the method reads them without checking.
    ''' </summary>
    Sub Sell_Purchase_Order_Piece_Selling_Per_Gram()
        ' Weight_995 is an accumulator that each karat branch adds to, so it must start at zero on
        ' every call.
        Weight_995 = "0"
        Price = T_SELLING_PRICE_PER_GRAM.Text
        ' Only Bulk items take their weight from T_Weight; other item types keep whatever
        ' Gold_Weight the caller has already set.
        If Item_Type = "Bulk" Then
            Gold_Weight = T_Weight.Text
        End If

        If Stock_Type = "18K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ' When either flag is "1", the textbox holds labour only and is used as is. Otherwise
            ' the textbox holds the full per-gram price, and labour is that price minus the
            ' stock's selling rate, rounded to 2 places: for example, 60 - 45 = 15.
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_18K, 2)
            End If

            ' Scales the weight by the stock's configured value over 995; with 10 g and a value of
            ' 750, this adds 10 × 750 / 995 ≈ 7.54.
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_18K_Value / 995

        ElseIf Stock_Type = "14K" Then

            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_14K, 2)
            End If

            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_14K_Value / 995
        ElseIf Stock_Type = "9K" Then

            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_9K, 2)
            End If

            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_9K_Value / 995

        ElseIf Stock_Type = "21K" Then

            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_21K, 2)
            End If

            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_21K_Value / 995
        ElseIf Stock_Type = "22K" Then

            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_22K, 2)
            End If

            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_22K_Value / 995
        ElseIf Stock_Type = "24K" Then

            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_24K, 2)
            End If

            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * Frm_Main.Stock_Type_24K_Value / 995

        ElseIf Stock_Type = "Silver" Then
            ' The Silver and Platinum branches add nothing to Weight_995, so it stays 0 for those
            ' stocks.
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Silver_925_Selling, 2)
            End If

            Selling_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf Stock_Type = "Platinum" Then
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Platinum_Selling, 2)
            End If

            Selling_Price_Gram = Frm_Main.Platinum_Selling


        ElseIf Stock_Type.Contains("K") Then
            Dim Karat = Stock_Type.Replace("K", "")

            Selling_Price_Gram = Frm_Main.Gold_Selling_18K * CInt(Karat) / 18
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Round(T_SELLING_PRICE_PER_GRAM.Text - Selling_Price_Gram, 2)
            End If
            ' Divides by the karat constant 23.88 instead of using a configured stock value; 10 g
            ' of 10K adds 10 × 10 / 23.88 ≈ 4.19.
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CInt(Karat) / 23.88

        End If
        ' In this mode the textbox holds labour per gram only, so the stock's own selling rate is
        ' added to it.
        If Wholesaler = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
            Price = CDbl(T_SELLING_PRICE_PER_GRAM.Text) + CDbl(Selling_Price_Gram)
        End If
        ' Loss is a percentage; a Loss of "2" raises Weight_995 by 2%, so 7.54 becomes about 7.69.
        If Loss <> "" Then
            Weight_995 = CDbl(Weight_995) + CDbl(Weight_995) * CDbl(Loss) * 0.01
        End If
        If Frm_Main.Main_Gold_Fund_Type <> "" Then

            ' Rescales the equivalent weight to the main fund type; for example, a fund type of
            ' 999 turns 7.69 into 7.69 × 995 / 999 ≈ 7.66. An empty fund type leaves the weight as
            ' it is.
            Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)

        End If
        Dim gold As String = Frm_Main.Main_Gold_Fund_Type

        ' Price per piece = per-gram price × (weight plus the loss %) + fixed price. An empty loss
        ' adds nothing.
        Price = CDbl(Price) * (CDbl(Gold_Weight) + CDbl(Gold_Weight) * If(Loss <> "", CDbl(Loss), 0) * 0.01) + CDbl(Fixed_Selling_Price)
        ' Money_Selling_Price covers only labour and the fixed price, with no metal and no loss:
        ' labour 15, 10 g, fixed 5 and qty 2 give (150 + 5) × 2 = 310.
        Money_Selling_Price = (CDbl(Calculated_Labor_Selling_Price) * CDbl(Gold_Weight) + CDbl(Fixed_Selling_Price)) * CDbl(T_Qty.Text)

        ' Price is a per-unit value, and the margin is applied to it here. Money_Selling_Price
        ' gets the same margin only when the skip flag is "0". Any other Conf_Margin_Profit value
        ' leaves both unchanged. For example, a multiplier of 1.1 and a percentage of 10 both turn
        ' 605 into 665.5.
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
        ' Unit_Selling_Price keeps the per-unit value, while Total_Price is multiplied by the
        ' quantity.
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
        Unit_Selling_Price = Price

        ' Discount precedence: the default discount applies first when configured, and a client
        ' discount that is not empty and not "0" overrides it. If both leave it blank, it becomes
        ' "0" so that CDbl below succeeds.
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If
        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If

        ' The discount is a percentage of the total: a total of 1331 with a discount of 5 gives
        ' 1331 - 66.55 = 1264.45.
        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)


        Try
            ' Column 32 of the selected row is the fixed-cost flag. Any failure, such as no
            ' selected row or a null cell, falls back to "0", which uses current buying rates.
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
        Catch ex As Exception
            Fixed_Cost_Price_Flag = "0"
        End Try

        If Fixed_Cost_Price_Flag = "0" Then

            ' Cost per gram is the labour cost per gram plus the current buying rate for the stock
            ' type. Buying_Price_Gram records that rate on its own.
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
                Dim Karat = Stock_Type.Replace("K", "")


                ' Other karats prorate the 18K buying rate the same way as the selling side; 10K
                ' with an 18K rate of 36 gives 20 per gram before labour.
                Cost_Price = Gold_Labor_Cost_Price_Gram + Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18
                Buying_Price_Gram = CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(Karat) / 18

            Else
                ' Unmatched stock types get zero cost and zero buying rate, so the weight
                ' multiplication below also yields zero before the fixed cost is added.
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If

        Else ' if fixed cost price>0

            '=================================================================================================
            Dim Past_Gold_Labor_Cost As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            ' This branch runs only after column 32 was read successfully, so SelectedRows(0)
            ' exists here. All three past-cost values come from column 37; the stock type decides
            ' which one is used.
            Dim Past_Silver_Labor_Cost As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Dim Past_Platinum_Labor_Cost As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim

            If Stock_Type = "18K" Then
                ' The past cost is scaled by 32 and the stock's configured value over 1,000,000; a
                ' past cost of 100 with a value of 750 adds 100 × 32 × 750 / 1,000,000 = 2.4 per
                ' gram.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_14K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_9K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_21K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_22K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Gold_Labor_Cost) * 32 * CDbl(Frm_Main.Stock_Type_24K_Value) / 1000000
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then
                ' Silver and Platinum use fixed factors of 925 and 900 over 995000 instead of a
                ' configured stock value.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Silver_Labor_Cost) * 32 * 925 / (995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Past_Platinum_Labor_Cost) * 32 * 900 / (995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying


            ElseIf Stock_Type.Contains("K") Then
                Dim Karat = Stock_Type.Replace("K", "")


                ' Other karats use 0.032 × karat / 23.88; a past cost of 100 at 10K adds 100 ×
                ' 0.032 × 10 / 23.88 ≈ 1.34.
                Cost_Price = Gold_Labor_Cost_Price_Gram + Past_Gold_Labor_Cost * 0.032 * CInt(Karat) / 23.88
                Buying_Price_Gram = CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(Karat) / 18

            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
            '==========================================================================================
        End If

        ' Taken before Cost_Price is multiplied by weight, so this keeps the labour cost per gram
        ' alone.
        Calculated_Labor_Cost_Price = Gold_Labor_Cost_Price_Gram

        ' Cost per piece is the per-gram cost times weight plus loss, plus the fixed cost. Unlike
        ' Total_Price, it is not multiplied by quantity.
        Cost_Price = CDbl(Cost_Price) * (CDbl(Gold_Weight) + CDbl(Gold_Weight) * 0.01 * If(Loss <> "", CDbl(Loss), 0)) + CDbl(Fixed_Cost_Price)

        Cost_Extra = "0"

        ' Recomputes Total_Price and Final_Price with unchanged inputs, so they come out equal to
        ' the earlier values.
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
        ' Diamond and other weight fields are reset to "0" so that no values from an earlier line
        ' carry into this one.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"

        ' Looks up the supplier of the stock, skipping deleted rows. If no row is found, reading
        ' cell (0, 0) of DG_Temp fails and the line is not inserted.
        sql = "Select S_Id from Inventory where ID=@Stock_Id and delete_flag='0'"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Id", "" & Stock_Id)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt_Supplier As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Supplier)
        con.Close()
        DG_Temp.DataSource = dt_Supplier
        S_ID = DG_Temp.Item(0, 0).Value.ToString
        ' Moves the weight into the field that matches the metal, so exactly one of the gold,
        ' silver and platinum weights stays non-zero. Karat stock keeps it in Gold_Weight.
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
        ' Invoice text is rebuilt on each call. Each block appends "Type weightg" only for a
        ' positive weight, such as "18K 7.5g", and ignores values that fail to parse.
        Invoice_Text = ""
        '=============================================================================================
        Try
            If CDbl(Gold_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Round(CDbl(Gold_Weight), 2) & "g"
            End If
        Catch ex As Exception

        End Try


        Try
            If CDbl(Silver_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Round(CDbl(Silver_Weight), 2) & "g"
            End If
        Catch ex As Exception

        End Try

        Try
            If CDbl(Platinum_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Round(CDbl(Platinum_Weight), 2) & "g"
            End If
        Catch ex As Exception

        End Try
        '=============================================================================================
        Insert_Into_Product_Details()
        ' The reload comes after the insert so that the new line shows in the order list; the grid
        ' result is cleared last.
        Load_Order_Items()
        Clear_Grid_Result()

    End Sub

End Class
