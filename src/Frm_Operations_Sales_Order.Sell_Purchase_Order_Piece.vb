' Prices one inventory piece for a sales order. It picks a per-gram metal rate by Stock_Type, adds
' labour, and scales the result by weight plus loss. It then applies the configured margin and
' discount, and takes the cost either from market buying rates or from a fixed value in the
' selected DG_Main row. Along the way it computes Weight_995, looks up the piece's S_Id, builds
' Invoice_Text, and finally calls Insert_Into_Product_Details, Load_Order_Items and
' Clear_Grid_Result in that order. Every input and output is a shared form field or a Frm_Main
' setting, so these must already hold the selected piece's values.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Public Sub Sell_Purchase_Order_Piece()

        ' Reset first, so that Silver, Platinum and unmatched types, which never add to it, leave
        ' it at zero.
        Weight_995 = "0"

        If Stock_Type = "18K" Then
            ' Price is still a per-gram figure here: labour plus the 18K selling rate, e.g. 5 + 50
            ' = 55. It is scaled by weight further down.
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_18K
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K

            ' With a weight of 10 and a Stock_Type_18K_Value of 750, Weight_995 becomes 10 * 750 /
            ' 995 ≈ 7.538.
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_18K_Value / 995


        ElseIf Stock_Type = "14K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_14K
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_14K_Value / 995

        ElseIf Stock_Type = "9K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_9K
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_9K_Value / 995

        ElseIf Stock_Type = "21K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_21K
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_21K_Value / 995


        ElseIf Stock_Type = "22K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_22K
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_22K_Value / 995


        ElseIf Stock_Type = "24K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_24K
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_24K_Value / 995


        ElseIf Stock_Type = "Silver" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Silver_925_Selling
            Selling_Price_Gram = Frm_Main.Silver_925_Selling

        ElseIf Stock_Type = "Platinum" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Platinum_Selling
            Selling_Price_Gram = Frm_Main.Platinum_Selling


        ElseIf Stock_Type.Contains("K") Then
            Dim W As String
            ' Any other karat text is priced from the 18K rate scaled by its number, so "10K"
            ' gives Gold_Selling_18K * 10 / 18 per gram and a Weight_995 of weight * 10 / 23.88.
            ' CInt throws if the text left after removing K is not a number.
            W = Stock_Type.Replace("K", "")

            Price = Gold_Labor_Selling_Price_Gram + (Frm_Main.Gold_Selling_18K * CInt(W) / 18)
            Selling_Price_Gram = (Frm_Main.Gold_Selling_18K * CInt(W) / 18)
            Weight_995 = Weight_995 + Gold_Weight * CInt(W) / 23.88
        Else
            Price = "0"
            Selling_Price_Gram = "0"
            Weight_995 = "0"
        End If

        ' An empty Loss skips this step. Otherwise Loss is a percentage, so a Loss of 2 turns
        ' 7.538 into about 7.689.
        If Loss <> "" Then
            Weight_995 = Weight_995 + Weight_995 * Loss * 0.01
        End If

        ' A set fund type rescales the figure from the 995 base, e.g. a fund type of 999 gives
        ' 7.689 * 995 / 999 ≈ 7.658.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        End If


        ' The per-gram price is multiplied by weight plus loss, then the fixed selling price is
        ' added: 55 * (10 + 0.2) + 0 = 561.
        Price = Price * (Gold_Weight + If(Loss <> "", Gold_Weight * Loss * 0.01, 0)) + Fixed_Selling_Price

        ' Money_Selling_Price counts only labour and the fixed price, with no metal rate, times
        ' the quantity in T_Qty.
        Money_Selling_Price = ((Gold_Labor_Selling_Price_Gram * Gold_Weight) + Fixed_Selling_Price) * T_Qty.Text

        ' The margin always applies to Price, but reaches Money_Selling_Price only while the skip
        ' setting is "0". Any other Conf_Margin_Profit value leaves both unchanged. A multiplier
        ' of 1.2 turns 561 into 673.2.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price * Margin_Profit
            End If

        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            ' Here Margin_Profit is a percentage, so a value of 20 also turns 561 into 673.2.
            Price = Price + (Price * 0.01 * Margin_Profit)
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price + (Money_Selling_Price * 0.01 * Margin_Profit)
            End If
        End If

        Total_Price = Price * T_Qty.Text
        Unit_Selling_Price = Price
        ' Discount precedence: the default discount applies under "DEFAULT DISC", and a non-empty,
        ' non-zero client discount overrides it. An empty result becomes 0.
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If

        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If

        If Item_Discount = "" Then
            Item_Discount = "0"
        End If

        ' Item_Discount is a percentage, so 673.2 with a discount of 10 gives 605.88.
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)


        ' Column 32 of the selected row holds the fixed-cost flag. Any failure reading it, such as
        ' no selected row or a null cell, counts as "0".
        Try
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
        Catch
            Fixed_Cost_Price_Flag = "0"
        End Try

        ' When the flag is "0" or empty, the cost per gram is labour cost plus the real buying
        ' rate, following the same branches as the selling price.
        If Fixed_Cost_Price_Flag = "0" Or Fixed_Cost_Price_Flag = "" Then

            If Stock_Type = "18K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_18K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real


            ElseIf Stock_Type = "14K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_14K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real

            ElseIf Stock_Type = "9K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_9K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real

            ElseIf Stock_Type = "21K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_21K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real

            ElseIf Stock_Type = "22K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_22K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real

            ElseIf Stock_Type = "24K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_24K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real

            ElseIf Stock_Type = "Silver" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Silver_925_Buying
                Buying_Price_Gram = Frm_Main.Silver_925_Buying

            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Platinum_Buying
                Buying_Price_Gram = Frm_Main.Platinum_Buying

            ElseIf Stock_Type.Contains("K") Then
                Dim W As String
                W = Stock_Type.Replace("K", "")

                Cost_Price = Gold_Labor_Cost_Price_Gram + (Frm_Main.Gold_Buying_18K_Real * CInt(W) / 18)
                Buying_Price_Gram = (Frm_Main.Gold_Buying_18K_Real * CInt(W) / 18)

            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"

            End If
        Else
            ' When the fixed-cost flag is set, the metal part of the cost comes from column 37 of
            ' the selected row. Buying_Price_Gram still takes the market buying rate.
            Dim W_A As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Dim W_B As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Dim W_S As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim


            If Stock_Type = "18K" Then
                ' For example, a column value of 100 and a Stock_Type_18K_Value of 750 add 100 *
                ' 32 * 750 / 1000000 = 2.4 to the labour cost.
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_18K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real

            ElseIf Stock_Type = "14K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_14K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real

            ElseIf Stock_Type = "9K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_9K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real

            ElseIf Stock_Type = "21K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_21K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real

            ElseIf Stock_Type = "22K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_22K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real

            ElseIf Stock_Type = "24K" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 32 * Frm_Main.Stock_Type_24K_Value / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real

            ElseIf Stock_Type = "Silver" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_B * 32 * 925 / 995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying

            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_S * 32 * 900 / 995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying

            ElseIf Stock_Type.Contains("K") Then
                Dim W As String
                W = Stock_Type.Replace("K", "")

                Cost_Price = Gold_Labor_Cost_Price_Gram + (W_A * 0.032 * CInt(W) / 23.88)
                Buying_Price_Gram = (Frm_Main.Gold_Buying_18K_Real * CInt(W) / 18)
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If

        End If

        ' Cost is scaled by weight plus loss in the same way as Price, then the fixed cost price
        ' is added.
        Cost_Price = Cost_Price * (Gold_Weight + If(Loss <> "", Gold_Weight * 0.01 * Loss, 0)) + Fixed_Cost_Price
        Cost_Extra = "0"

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


        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"

        ' Looks up the S_Id for Stock_Id, skipping deleted rows. Finally closes the connection
        ' even if the query fails.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_Id)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt
        ' S_ID comes from the first cell of DG_Temp, so a Stock_Id with no live inventory row
        ' makes this line throw.
        S_ID = DG_Temp.Item(0, 0).Value.ToString()

        ' This must run after all pricing, which reads Gold_Weight. Silver and Platinum move the
        ' weight into their own field and zero Gold_Weight, so at most one of the three weights is
        ' non-zero.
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

        ' Invoice_Text is rebuilt for each piece, e.g. "18K 10.5g". Each check has its own Try, so
        ' a weight that fails to convert adds nothing.
        Invoice_Text = ""

        Try
            If Gold_Weight > 0 Then
                Invoice_Text = Invoice_Text + Stock_Type + " " & Math.Round(CDbl(Gold_Weight), 2) & "g"
            End If
        Catch
        End Try
        Try
            If Silver_Weight > 0 Then
                Invoice_Text = Invoice_Text + Stock_Type + " " & Math.Round(CDbl(Silver_Weight), 2) & "g"
            End If
        Catch
        End Try

        Try
            If Platinum_Weight > 0 Then
                Invoice_Text = Invoice_Text + Stock_Type + " " & Math.Round(CDbl(Platinum_Weight), 2) & "g"
            End If
        Catch
        End Try

        ' Called in this order, only once every field above holds its final value for this piece.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()

    End Sub


End Class
