' Prices one stock piece that is sold by weight and adds it to the order. The per-gram figure
' comes from the textbox and the metal rate comes from Frm_Main according to Stock_Type. From
' these the method works out labour, a 995-equivalent weight, unit and total prices (with loss,
' fixed price, margin and discount) and a cost price, taken either from buying rates or from grid
' column 37. It then looks up S_ID, splits the weight into gold, silver or platinum fields and
' builds Invoice_Text. Finally it calls Insert_Into_Product_Details, Load_Order_Items and
' Clear_Grid_Result in that order. Everything passes through shared form fields such as
' Gold_Weight, Loss, Stock_Type and Margin_Profit, which must be set before the call.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Web.WebView2.Core
Imports System.Web
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.String
Imports System.Data.SqlTypes

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Sub Sell_Purchase_Order_Piece_Selling_Per_Gram()
        ' Weight_995 is reset to "0" because every metal branch below adds to it with +=, so each
        ' call starts from zero rather than from the previous item's value.
        Weight_995 = "0"
        Price = T_SELLING_PRICE_PER_GRAM.Text
        ' Only bulk items take their weight from the textbox; other items use whatever Gold_Weight
        ' already holds.
        If Item_Type = "Bulk" Then Gold_Weight = T_Weight.Text

        '---------------------------------------------------------------------------------
        Dim Stock_Id_Det As String
        'When Gold or else
        If Stock_Type = "18K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ' When the wholesaler flag or the global labour-per-gram setting is "1", the textbox
            ' is taken as labour only. Otherwise labour is the textbox minus the metal's selling
            ' rate, rounded to 2 places, e.g. 60 - 45 = 15.
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_18K, 2)
            End If

            ' Converts the gross weight to a 995-fineness equivalent as weight × the stock type's
            ' value / 995; with a value of 750, 10 g gives 10 × 750 / 995 ≈ 7.54.
            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_18K_Value / 995
        ElseIf Stock_Type = "14K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_14K, 2)
            End If

            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_14K_Value / 995
        ElseIf Stock_Type = "9K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_9K, 2)
            End If

            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_9K_Value / 995
        ElseIf Stock_Type = "21K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_21K, 2)
            End If

            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_21K_Value / 995
        ElseIf Stock_Type = "22K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_22K, 2)
            End If

            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_22K_Value / 995
        ElseIf Stock_Type = "24K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Gold_Selling_24K, 2)
            End If

            Weight_995 += Gold_Weight * Frm_Main.Stock_Type_24K_Value / 995
        ElseIf Stock_Type = "Silver" Then
            ' The Silver and Platinum branches set rate and labour but add nothing to Weight_995,
            ' so it stays 0 for them.
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Silver_925_Selling, 2)
            End If

            Selling_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf Stock_Type = "Platinum" Then
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Frm_Main.Platinum_Selling, 2)
            End If

            Selling_Price_Gram = Frm_Main.Platinum_Selling
        ElseIf Stock_Type.Contains("K") Then
            Dim Karat As String = Stock_Type.Replace("K", "")
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K * CInt(Karat) / 18
            If Wholesaler.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(T_SELLING_PRICE_PER_GRAM.Text - Selling_Price_Gram, 2)
            End If

            ' Karat types without their own branch measure purity against 23.88 instead of a
            ' stock-type value, so 10 g of 10K gives 10 × 10 / 23.88 ≈ 4.19.
            Weight_995 += Gold_Weight * CInt(Karat) / 23.88
        End If

        ' In this mode the textbox holds labour only, so the stock's own selling rate is added to
        ' reach a full per-gram price.
        If Wholesaler = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All.Trim = "1" Then
            Price = CDbl(T_SELLING_PRICE_PER_GRAM.Text) + CDbl(Selling_Price_Gram)
        End If
        ' Loss is a percentage added on top of the weight, so 5 turns 7.54 into 7.54 × 1.05 ≈
        ' 7.92; an empty Loss skips the step.
        If Not Loss = "" Then Weight_995 += Weight_995 * Loss * 0.01
        ' Rescales the 995 equivalent to the main fund's fineness by multiplying by 995 /
        ' Main_Gold_Fund_Type; an empty fund type leaves it at 995.
        If Not Frm_Main.Main_Gold_Fund_Type = "" Then Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        Stock_Id_Det = Frm_Main.Main_Gold_Fund_Type

        ' Unit price is the per-gram price times the weight including loss, plus the fixed price.
        ' With 60 per gram, 10 g, 5% loss and a fixed price of 20: 60 × 10.5 + 20 = 650.
        Price = Price * (Gold_Weight + If(Loss <> "", Gold_Weight * Loss * 0.01, 0)) + Fixed_Selling_Price


        ' Money_Selling_Price counts only labour and the fixed price, excludes loss and is already
        ' multiplied by quantity: (15 × 10 + 20) × 2 = 340.
        Money_Selling_Price = ((Calculated_Labor_Selling_Price * Gold_Weight) + Fixed_Selling_Price) * T_Qty.Text

        ' "Multiplier" multiplies by Margin_Profit and "Percentage" adds that many percent; any
        ' other setting leaves both prices unchanged. The labour-only price gets the margin only
        ' when the skip setting is "0".
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then Money_Selling_Price = Money_Selling_Price * Margin_Profit
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            Price = Price + Price * 0.01 * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then Money_Selling_Price = Money_Selling_Price + Money_Selling_Price * 0.01 * Margin_Profit
        End If

        ' The discount is chosen in order: the default discount under "DEFAULT DISC", then any
        ' non-empty, non-zero client discount overriding it, then "0" if still empty. It is
        ' applied as a percentage, so a total of 1300 at 10 becomes 1170.
        Total_Price = Price * T_Qty.Text
        Unit_Selling_Price = Price
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then Item_Discount = Default_Discount
        If Client_Discount <> "" And Client_Discount <> "0" Then Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)

        'Cost Price
        Try
            ' Column 32 of the selected row holds the fixed-cost flag. Any exception, such as no
            ' selected row or a null cell, falls back to "0", which selects the rate-based cost
            ' path.
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString().Trim()
        Catch ex As Exception
            Fixed_Cost_Price_Flag = "0"
        End Try

        ' On this path the cost per gram is the labour cost per gram plus the current buying rate
        ' of the piece's metal, and Buying_Price_Gram records that rate.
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
                Dim Karat As String = Stock_Type.Replace("K", "")
                ' Unlisted karats scale the 18K buying rate by karat / 18, matching how the
                ' selling rate was scaled.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18
            Else
                ' Types that match no branch get a zero cost and buying rate.
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        Else
            ' On the fixed-cost path all three purity strings are read from column 37. The gold
            ' cost adds value × 32 × stock-type value / 1,000,000 to the labour cost, so 100 with
            ' a value of 750 adds 2.4.
            Dim Pure_Gold_Percentage As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim()
            Dim Pure_Silver_925_Pure_Percentage As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim()
            Dim Pure_Platinum_900_Pure_Percentage As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString().Trim()

            If Stock_Type = "18K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_18K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_14K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_9K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_21K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_22K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 32 * Frm_Main.Stock_Type_24K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then
                ' Silver and platinum use fixed fineness numbers divided by 995000 instead of a
                ' stock-type value.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Silver_925_Pure_Percentage * 32 * 925 / 995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Platinum_900_Pure_Percentage * 32 * 900 / 995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") Then
                Dim Karat As String = Stock_Type.Replace("K", "")
                ' Unlisted karats reuse the 23.88 karat divisor seen in the Weight_995
                ' calculation.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (Pure_Gold_Percentage * 0.032 * CInt(Karat) / 23.88)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        End If

        Calculated_Labor_Cost_Price = Gold_Labor_Cost_Price_Gram
        ' The per-gram cost is scaled by the same loss-inclusive weight as the selling price, then
        ' the fixed cost is added; unlike the money selling price, it is not multiplied by
        ' quantity.
        Cost_Price = Cost_Price * (Gold_Weight + If(Loss <> "", Gold_Weight * 0.01 * Loss, 0)) + Fixed_Cost_Price
        Cost_Extra = "0"
        Total_Price = Price * T_Qty.Text
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then Item_Discount = Default_Discount
        If Client_Discount <> "" And Client_Discount <> "0" Then Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)

        'Reset Weight to Null to save 0
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' Looks up S_Id for the stock's Inventory ID among rows whose delete_flag is '0'. The
        ' result is bound to DG_Temp and its first cell is read, so a missing or deleted item
        ' makes the Item(0, 0) read throw.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_Id)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        S_ID = DG_Temp.Item(0, 0).Value.ToString()

        'Load Gold Or Silver Weight
        If Stock_Type = "Silver" Then
            ' The weight moves into the field for its metal and the other two are zeroed, so at
            ' most one of the three weight fields is non-zero; gold and karat types keep it in
            ' Gold_Weight.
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

        Invoice_Text = ""
        Try
            ' Each weight check sits in its own Try, so a weight that cannot be compared as a
            ' number adds nothing instead of stopping the sale. Because only one weight can be
            ' positive, Invoice_Text ends up as a single label such as "18K 10.5g".
            If Gold_Weight > 0 Then Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Gold_Weight), 2) & "g"
        Catch ex As Exception

        End Try
        Try
            If Silver_Weight > 0 Then Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Silver_Weight), 2) & "g"
        Catch ex As Exception

        End Try
        Try
            If Platinum_Weight > 0 Then Invoice_Text &= Stock_Type & " " & Math.Round(CDbl(Platinum_Weight), 2) & "g"
        Catch ex As Exception

        End Try
        '-----------------------------------------------------------------------------
        Insert_Into_Product_Details()
        ' Order items are reloaded only after Insert_Into_Product_Details, which takes no
        ' arguments and so must run after every field above is set; the result grid is cleared
        ' last.
        Load_Order_Items()
        Clear_Grid_Result()
    End Sub

    '==========================================================================
End Class
