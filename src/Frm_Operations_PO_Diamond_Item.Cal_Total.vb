' Works out the cost and selling totals of a diamond purchase-order item from the form's fields
' and writes them back into its text boxes and labels. Two metal lines, A and B, are grossed up by
' their loss percentages and added into 18K-gold, silver and platinum equivalent weights. Labour,
' stones, settings, polish and seven other charges are summed into an overall cost and an overall
' selling figure, and the metal is priced with buying rates read from Frm_Main, optionally
' converted with its exchange rate. A cost uplift is then applied, and one of the form's selling
' or margin TextChanged handlers is called. The method shares state through class fields such as
' LossA, GoldWeightA, Labor_Selling, Total_Stones_Selling_Price and Overall_Selling.
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    Public Sub Cal_Total()
        ' Any failed conversion in this block, such as non-numeric text in a box, jumps to the
        ' empty Catch at its end. Boxes already written keep their new values, later ones keep
        ' their old values, and no error is shown.
        Try
            ' When external calculation is "1", the equivalent-weight boxes and the stone and
            ' service selling fields are not recomputed. Costing below then uses whatever those
            ' boxes and fields already hold.
            If Gold_External_Calculation = "1" Then

            Else
                ' The equivalents are reset before accumulating because lines A and B both add
                ' into them. Without the reset, each call would add onto the previous totals.
                T_P_Equivalent_Gold_18K.Text = "0"
                T_P_Equivalent_Silver_952.Text = "0"
                T_P_Equivalent_Platinum.Text = "0"
                ' An empty loss box counts as 0% so that the CDbl below does not fail.
                If T_Loss_Percentage_A.Text = "" Then
                    LossA = "0"
                Else
                    LossA = T_Loss_Percentage_A.Text
                End If

                If T_Loss_Percentage_B.Text = "" Then
                    LossB = "0"
                Else
                    LossB = T_Loss_Percentage_B.Text
                End If


                ' Checking Skip leaves both metal lines out, so all three equivalents stay at 0.
                If T_Weight_Gold_A.Text <> "" And CB_Skip.Checked = False Then
                    ' The loss is added as a percentage of the weight. For example, weight 10 with
                    ' loss 5 gives 10 + 10 × 0.01 × 5 = 10.5.
                    GoldWeightA = CDbl(T_Weight_Gold_A.Text) + CDbl(T_Weight_Gold_A.Text) * 0.01 * CDbl(LossA)

                    ' 18K is added unchanged. The other listed karats are scaled by their Frm_Main
                    ' value over 750, so a value of 600 turns 10.5 into 10.5 × 600 / 750 = 8.4.
                    If CB_Stock_Type_A.Text = "18K" Then
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "14K" Then
                        GoldWeightA = CDbl(GoldWeightA) * CDbl(Frm_Main.Stock_Type_14K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "9K" Then
                        GoldWeightA = CDbl(GoldWeightA) * CDbl(Frm_Main.Stock_Type_9K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "21K" Then
                        GoldWeightA = CDbl(GoldWeightA) * CDbl(Frm_Main.Stock_Type_21K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "22K" Then
                        GoldWeightA = CDbl(GoldWeightA) * CDbl(Frm_Main.Stock_Type_22K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "24K" Then
                        GoldWeightA = CDbl(GoldWeightA) * CDbl(Frm_Main.Stock_Type_24K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_A.Text = "Silver" Then
                        ' Silver and platinum are added at their loss-adjusted weight with no
                        ' scaling.
                        T_P_Equivalent_Silver_952.Text = CDbl(T_P_Equivalent_Silver_952.Text) + CDbl(GoldWeightA)
                    ElseIf CB_Stock_Type_A.Text = "Platinum" Then
                        T_P_Equivalent_Platinum.Text = CDbl(T_P_Equivalent_Platinum.Text) + CDbl(GoldWeightA)
                    ElseIf CB_Stock_Type_A.Text.Contains("K") = True Then
                        Dim GW As String = CB_Stock_Type_A.Text.Replace("K", "")
                        GoldWeightA = CDbl(GoldWeightA) * CInt(GW) / 18
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightA) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    End If
                End If

                ' Line B follows the same rules as line A and adds into the same equivalents, so
                ' two lines of the same metal are summed.
                If T_Weight_Gold_B.Text <> "" And CB_Skip.Checked = False Then
                    GoldWeightB = CDbl(T_Weight_Gold_B.Text) + CDbl(T_Weight_Gold_B.Text) * 0.01 * CDbl(LossB)

                    If CB_Stock_Type_B.Text = "18K" Then
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "14K" Then
                        GoldWeightB = CDbl(GoldWeightB) * CDbl(Frm_Main.Stock_Type_14K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "9K" Then
                        GoldWeightB = CDbl(GoldWeightB) * CDbl(Frm_Main.Stock_Type_9K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "21K" Then
                        GoldWeightB = CDbl(GoldWeightB) * CDbl(Frm_Main.Stock_Type_21K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "22K" Then
                        GoldWeightB = CDbl(GoldWeightB) * CDbl(Frm_Main.Stock_Type_22K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "24K" Then
                        GoldWeightB = CDbl(GoldWeightB) * CDbl(Frm_Main.Stock_Type_24K_Value) / 750
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    ElseIf CB_Stock_Type_B.Text = "Silver" Then
                        T_P_Equivalent_Silver_952.Text = CDbl(T_P_Equivalent_Silver_952.Text) + CDbl(GoldWeightB)
                    ElseIf CB_Stock_Type_B.Text = "Platinum" Then
                        T_P_Equivalent_Platinum.Text = CDbl(T_P_Equivalent_Platinum.Text) + CDbl(GoldWeightB)
                    ElseIf CB_Stock_Type_B.Text.Contains("K") = True Then
                        Dim GW As String = CB_Stock_Type_B.Text.Replace("K", "")
                        GoldWeightB = CDbl(GoldWeightB) * CInt(GW) / 18
                        T_P_Equivalent_Gold_18K.Text = CDbl(GoldWeightB) + CDbl(T_P_Equivalent_Gold_18K.Text)
                    End If
                End If



                ' When the flag is not "1", services and stones are sold at their cost-box values.
                ' Otherwise the selling values already stored in these fields are used.
                If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG <> "1" Then
                    Total_Services_Selling = T_P_Other7.Text
                    Total_Stones_Selling_Price = T_P_Total_Diamond_Stones.Text
                End If
            End If


            ' The totals are kept as strings and converted with CDbl at each step, so every
            ' addition goes through a number-to-text round trip.
            Dim Total_Cost As String = "0"
            Dim Total_Selling As String
            Overall_Selling = "0"
            If T_P_Total_Labor.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Total_Labor.Text)
                ' Labour counts toward selling only when no separate Labor_Selling is set. A
                ' non-zero Labor_Selling replaces it and is added even when the labour box is
                ' empty.
                If Labor_Selling = 0 Then
                    Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Total_Labor.Text)
                End If
            End If
            If Labor_Selling <> 0 Then
                Overall_Selling = CDbl(Overall_Selling) + CDbl(Labor_Selling)
            End If


            If T_P_Total_Diamond_Stones.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Total_Diamond_Stones.Text)
            End If

            ' Stones enter cost at their box value but enter selling at
            ' Total_Stones_Selling_Price.
            If Total_Stones_Selling_Price <> "" Then
                Overall_Selling = CDbl(Overall_Selling) + CDbl(Total_Stones_Selling_Price)
            End If
            If T_P_Settings.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Settings.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Settings.Text)
            End If
            If T_P_Polish.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Polish.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Polish.Text)
            End If

            If T_P_Other1.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other1.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other1.Text)
            End If
            If T_P_Other2.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other2.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other2.Text)
            End If
            If T_P_Other3.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other3.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other3.Text)
            End If
            If T_P_Other4.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other4.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other4.Text)
            End If
            If T_P_Other5.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other5.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other5.Text)
            End If
            If T_P_Other6.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other6.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(T_P_Other6.Text)
            End If
            ' Other7 adds its box value to cost but adds Total_Services_Selling to selling.
            ' Nothing is added when the Other7 box is empty.
            If T_P_Other7.Text <> "" Then
                Total_Cost = CDbl(Total_Cost) + CDbl(T_P_Other7.Text)
                Overall_Selling = CDbl(Overall_Selling) + CDbl(Total_Services_Selling)
            End If


            T_P_Overall_Cost.Text = Total_Cost
            ' The label shows Overall_Selling unrounded.
            L_OVERALL_SELLING.Text = "OVERALL SELLING: " & Overall_Selling
            ' With a fixed cost price, the cost before uplift and the T.Selling label are left
            ' unchanged, but the uplift below still recomputes the total cost from that box.
            If CB_Fixed_Cost_Price.Checked = False Then
                If CB_Prices_Secondary_Currency.Checked = False Then
                    ' Metal is priced on the equivalents before they are rounded. For example,
                    ' cost 200 with 10.5 g of 18K at a rate of 50 gives 200 + 525 = 725.
                    T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(Total_Cost) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying)
                    Total_Selling = CDbl(Overall_Selling) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying)
                Else
                    ' Only the metal parts are converted. With "Multiply" they are divided by the
                    ' rate; otherwise they are multiplied by it. Total_Cost and Overall_Selling
                    ' are left as they are.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(Total_Cost) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) / CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) / CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying) / CDbl(Frm_Main.LBP_RATE_Buy)
                        Total_Selling = CDbl(Overall_Selling) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) / CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) / CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying) / CDbl(Frm_Main.LBP_RATE_Buy)
                    Else
                        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = CDbl(Total_Cost) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying) * CDbl(Frm_Main.LBP_RATE_Buy)
                        Total_Selling = CDbl(Overall_Selling) + CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) * CDbl(Frm_Main.LBP_RATE_Buy) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying) * CDbl(Frm_Main.LBP_RATE_Buy)
                    End If
                End If


                L_Total_Selling.Text = "T.Selling: " & Total_Selling
            End If

            ' In percentage mode the uplift is a percent of the pre-uplift cost, so 725 with 10
            ' gives 797.5. In the other mode it is added as an amount, giving 735.
            If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                Try
                    If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                        T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                    Else
                        T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                Catch
                    ' An empty uplift box, or a conversion failure, copies the pre-uplift cost
                    ' unchanged.
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                End Try
            Else
                Try
                    If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                        T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                    Else
                        T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                Catch
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                End Try
            End If


            ' Rounding to two decimals happens after costing, so the displayed weights can differ
            ' slightly from those used in the cost.
            T_P_Equivalent_Gold_18K.Text = Math.Round(CDbl(T_P_Equivalent_Gold_18K.Text), 2)
            T_P_Equivalent_Silver_952.Text = Math.Round(CDbl(T_P_Equivalent_Silver_952.Text), 2)
            T_P_Equivalent_Platinum.Text = Math.Round(CDbl(T_P_Equivalent_Platinum.Text), 2)


            ' The Boolean is compared with the string "True", which relies on implicit conversion.
            ' Either handler is called directly with Nothing for sender and e, so they must not
            ' depend on those arguments.
            If CB_Fixed_Selling_Price.Checked = "True" Then
                Trigger_Discount = 0
                T_P_Selling_Price_TextChanged(Nothing, Nothing)
            Else
                T_P_Margin_Profit_TextChanged(Nothing, Nothing)
            End If
        Catch
        End Try

        ' This block runs even if the main block failed, so raw-material cost always reflects the
        ' current equivalent boxes.
        Try
            ' The rounded equivalents are used here and no currency conversion is applied. For
            ' example, 10.5 g at 50 gives 525 with no silver or platinum.
            T_Cost_Raw_Material.Text = CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Buying_18K_Real) + CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Buying) + CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Buying)
        Catch
            ' If any box or rate fails to convert, the raw-material box is cleared rather than
            ' left stale.
            T_Cost_Raw_Material.Clear()
        End Try
    End Sub
End Class
