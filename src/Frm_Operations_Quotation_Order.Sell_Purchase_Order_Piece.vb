' Prices one selected inventory piece by its metal type, records it and reloads the order lines.
' The selling price, cost price, discount, 995-based weight and invoice text are all derived from
' form-level fields (Stock_Type, Gold_Weight, Loss, Margin_Profit, the discounts) and rates held
' on Frm_Main, and all results go back into form fields. Selling price must come before cost, and
' both before the weight split, because that split zeroes Gold_Weight for silver and platinum.
' Only after the S_Id lookup and the invoice text are set does it call the insert, reload and
' grid-clear routines.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a row selected in DG_Main and Stock_Id, Stock_Type and Gold_Weight set before the
    ''' call.
    ''' </summary>
    Sub Sell_Purchase_Order_Piece()
        ' Reset to zero so each branch below adds to a clean total; silver, platinum and unknown
        ' types leave it at zero.
        Weight_995 = "0"
        If Stock_Type = "18K" Then
            ' Per-gram selling price is labor per gram plus the metal's market selling rate, e.g.
            ' 15 + 45 = 60.
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_18K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ' Converts weight to a 995 basis, e.g. 10 g with a purity value of 750 gives
            ' 10*750/995 ≈ 7.54.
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

        ElseIf Stock_Type.Contains("K") = True Then
            Dim Value = Stock_Type.Replace("K", "")
            Price = Gold_Labor_Selling_Price_Gram + (Frm_Main.Gold_Selling_18K * CInt(Value) / 18)
            Selling_Price_Gram = (Frm_Main.Gold_Selling_18K * CInt(Value) / 18)
            ' The weight is scaled by karat/23.88 here rather than by a Frm_Main purity value.
            Weight_995 = Weight_995 + Gold_Weight * CInt(Value) / 23.88
        Else
            ' An unrecognised type zeroes price and weight instead of raising an error.
            Price = "0"
            Selling_Price_Gram = "0"
            Weight_995 = "0"

        End If
        If Loss <> "" Then
            ' Loss is a percentage added to the weight, e.g. 7.54 with Loss 5 becomes 7.917.
            Weight_995 = Weight_995 + (Weight_995 * Loss * 0.01)
        End If
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' Rescales from the 995 basis to the configured fund type, e.g. a fund type of 999
            ' multiplies by 995/999.
            Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        End If
        ' Per-gram price times weight plus loss grams, plus the fixed price, e.g. 60*(10+0.5)+20 =
        ' 650. This is still a single-unit price.
        Price = Price * (Gold_Weight + If(Loss <> "", Gold_Weight * Loss * 0.01, 0)) + Fixed_Selling_Price
        ' Covers only labor and fixed price, and is already multiplied by quantity, unlike Price.
        Money_Selling_Price = (Gold_Labor_Selling_Price_Gram * Gold_Weight + Fixed_Selling_Price) * T_Qty.Text
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            ' The flag "0" means the margin also applies to the labor money amount; any other
            ' value leaves it unmarked.
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price * Margin_Profit
            End If

        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            ' A margin of 20 turns 650 into 650 + 130 = 780.
            Price = Price + (Price * 0.01 * Margin_Profit)
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price + (Money_Selling_Price * 0.01 * Margin_Profit)
            End If
        End If
        ' Quantity is applied only now, so Unit_Selling_Price keeps the marked-up single-unit
        ' figure.
        Total_Price = Price * T_Qty.Text
        Unit_Selling_Price = Price
        ' Discount precedence: the default discount first, then a non-empty, non-zero client
        ' discount overrides it, then empty becomes zero.
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If

        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If

        If Item_Discount = "" Then
            Item_Discount = "0"
        End If

        ' Discount is a percentage, e.g. 1560 with 10 gives 1404.
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)
        '###################
        'Fixed COst Price
        Try
            ' Column 32 of the selected row flags a fixed cost. Any failure, such as no selected
            ' row or an empty cell, counts as "0".
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString().Trim
        Catch
            Fixed_Cost_Price_Flag = "0"
        End Try

        ' Without the flag, cost uses the market buying rates, mirroring the selling branches
        ' above.
        If Fixed_Cost_Price_Flag = "0" Or Fixed_Cost_Price_Flag = "" Then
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
            ElseIf Stock_Type.Contains("K") = True Then
                Dim Value = Stock_Type.Replace("K", "")
                ' Same karat/18 scaling of the 18K rate as the selling fallback.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Frm_Main.Gold_Buying_18K_Real * CInt(Value) / 18)
                Buying_Price_Gram = (Frm_Main.Gold_Buying_18K_Real * CInt(Value) / 18)
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        Else
            ' All three weights read the same column 37 of the selected row.
            Dim weight24 = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim
            Dim weight925 = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim
            Dim weightPlat = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim
            If Stock_Type = "18K" Then
                ' Cost per gram adds column 37 times 32 times the purity value over 1,000,000,
                ' e.g. 2000*32*750/1000000 = 48.
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_18K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_14K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_9K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_21K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_22K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight24 * 32) * Frm_Main.Stock_Type_24K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then
                ' Silver and platinum use fixed factors 925 and 900 over 995000 instead of
                ' Frm_Main purity values.
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weight925 * 32) * 925 / 995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + ((weightPlat * 32) * 900 / 995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") = True Then
                Dim Value = Stock_Type.Replace("K", "")
                ' Other karats use column 37 times 0.032, scaled by karat/23.88.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (weight24 * 0.032) * CInt(Value) / 23.88
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real * CInt(Value) / 18
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        End If
        ' Cost gets the same weight-plus-loss multiplication as the price, plus the fixed cost;
        ' quantity is not applied.
        Cost_Price = (Cost_Price * (Gold_Weight + If(Loss <> "", (Gold_Weight * 0.01) * Loss, 0))) + Fixed_Cost_Price
        Cost_Extra = "0"
        ' Recomputes total and discount from the same inputs, so the results match the ones
        ' already computed.
        Total_Price = Price * T_Qty.Text
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If
        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If

        If Item_Discount = "" Then
            Item_Discount = "0"
        End If

        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)
        ' Diamond and other-stone weights are zeroed because this path prices a plain metal piece.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"

        ' Only non-deleted inventory rows match; the ID is passed as a parameter, not
        ' concatenated.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_Id)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_Temp.DataSource = Dt
        ' Binding to DG_Temp and reading its first cell assumes at least one row; with none, the
        ' read raises an exception.
        S_ID = DG_Temp.Item(0, 0).Value.ToString

        '######################################################
        If Stock_Type = "Silver" Then '---1-----------
            ' The weight moves to the silver field and gold is zeroed, so only the matching metal
            ' is recorded. This must stay after the pricing, which reads Gold_Weight.
            Silver_Weight = Gold_Weight
            Gold_Weight = "0"
            Platinum_Weight = "0"

            '   '-------------------------------------------------------
        ElseIf Stock_Type = "Platinum" Then
            Platinum_Weight = Gold_Weight
            Silver_Weight = "0"
            Gold_Weight = "0"

            '  '-------------------------------------------------------
        Else
            Silver_Weight = "0"
            Platinum_Weight = "0"
        End If

        ' After the split at most one of the three weights is positive, so the text holds one
        ' entry such as "18K 12.35g". Conversion failures are silently skipped.
        Invoice_Text = ""
        Try
            If CDbl(Gold_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Math.Round(CDbl(Gold_Weight), 2) & "g"
            End If
        Catch

        End Try

        Try
            If CDbl(Silver_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Math.Round(CDbl(Silver_Weight), 2) & "g"
            End If
        Catch

        End Try

        Try
            If CDbl(Platinum_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & Math.Round(CDbl(Platinum_Weight), 2) & "g"
            End If
        Catch

        End Try

        'For Quotation
        Insert_Into_Product_Details()
        ' Reloads the order lines after the insert so the new piece shows up.
        Load_Order_Items()

        ' Clears the search results once the piece has been added.
        Clear_Grid_Result()


    End Sub

End Class
