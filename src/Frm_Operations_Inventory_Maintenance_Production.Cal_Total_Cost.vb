' Recalculates an item's metal, cost and selling totals on the inventory maintenance form from the
' weights, stock types, loss percentages and charge fields on screen, and writes the results back
' into text boxes and a label. Metal weights are first turned into 18K, silver and platinum
' equivalents held in form fields. Those equivalents are priced at buying rates, in one of three
' currency forms, and added to the summed charges. Two event handlers are called directly along
' the way, and any exception ends the method silently.
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls

Imports System.Drawing.Imaging


Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits Form

    Public Sub Cal_Total_Cost()
        ' When Stop_Changes is "1" the method returns at once, leaving every control as it is.
        If Stop_Changes = "1" Then
            Exit Sub
        End If
        Try
            ' Text of the total selling figure, including metal, that is shown in L_Total_Selling
            ' at the end; each path sets it before use.
            Dim TOTAL_SELLING_VIRTUAL As String
            ' The main branch runs when external gold calculation is on, or when the cost is not
            ' fixed and the selected grid row is not of type "Production". Reading
            ' SelectedRows.Item(0) with no selected row throws, and the empty Catch below then
            ' ends the method.
            If Gold_External_Calculation = "1" OrElse (CB_Fixed_Cost_Price.Checked = False AndAlso DG.Item("Inventory_Type", DG.SelectedRows.Item(0).Index).Value.ToString <> "Production") Then
                ' With external calculation on, the equivalent fields are not rebuilt here and
                ' keep the values they already hold.
                If Gold_External_Calculation <> "1" Then
                    Equivalent_18K = "0"
                    Equivalent_Silver = "0"
                    Equivalent_Platinum = "0"

                    If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
                    If T_Weight_Gold2.Text = "" Then T_Weight_Gold2.Text = "0"

                    ' Text operands are converted to numbers for the arithmetic, so weight 10 with
                    ' loss 5 gives 10 + 10 * 0.01 * 5 = 10.5. An empty loss box is not defaulted
                    ' and makes the conversion throw.
                    Dim One As String = T_Weight_Gold.Text + T_Weight_Gold.Text * 0.01 * T_Loss.Text
                    Dim two As String = T_Weight_Gold2.Text + T_Weight_Gold2.Text * 0.01 * T_Loss2.Text

                    ' The first metal sets the equivalents outright, so a silver or platinum first
                    ' stock replaces the zero set above.
                    If CB_Stock_Type.Text = "18K" Then
                        Equivalent_18K = CDbl(One)
                    ElseIf CB_Stock_Type.Text = "9K" Then
                        ' Other karats are scaled to the 18K equivalent by the configured stock
                        ' value over 750. For example, 10.5 becomes 10.5 * value / 750.
                        Equivalent_18K = One * Frm_Main.Stock_Type_9K_Value / 750
                    ElseIf CB_Stock_Type.Text = "14K" Then
                        Equivalent_18K = One * Frm_Main.Stock_Type_14K_Value / 750
                    ElseIf CB_Stock_Type.Text = "21K" Then
                        Equivalent_18K = One * Frm_Main.Stock_Type_21K_Value / 750
                    ElseIf CB_Stock_Type.Text = "22K" Then
                        Equivalent_18K = One * Frm_Main.Stock_Type_22K_Value / 750
                    ElseIf CB_Stock_Type.Text = "24K" Then
                        Equivalent_18K = One * Frm_Main.Stock_Type_24K_Value / 750
                    ElseIf CB_Stock_Type.Text = "Silver" Then
                        Equivalent_Silver = CDbl(One)
                    ElseIf CB_Stock_Type.Text = "Platinum" Then
                        Equivalent_Platinum = CDbl(One)
                    ElseIf CB_Stock_Type.Text.Contains("K") Then
                        Dim stock_val As String = CB_Stock_Type.Text.Replace("K", "")
                        Equivalent_18K = One * CInt(stock_val) / 18
                    End If
                    ' The second metal is added onto whatever the first metal set, so two gold
                    ' stocks sum into one 18K equivalent.
                    If CB_Stock_Type2.Text = "18K" Then
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "14K" Then
                        two = two * Frm_Main.Stock_Type_14K_Value / 750
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "9K" Then
                        two = two * Frm_Main.Stock_Type_9K_Value / 750
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "21K" Then
                        two = two * Frm_Main.Stock_Type_21K_Value / 750
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "22K" Then
                        two = two * Frm_Main.Stock_Type_22K_Value / 750
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "24K" Then
                        two = two * Frm_Main.Stock_Type_24K_Value / 750
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    ElseIf CB_Stock_Type2.Text = "Silver" Then
                        Equivalent_Silver = CDbl(Equivalent_Silver) + two
                    ElseIf CB_Stock_Type2.Text = "Platinum" Then
                        Equivalent_Platinum = CDbl(Equivalent_Platinum) + two
                    ElseIf CB_Stock_Type2.Text.Contains("K") Then
                        Dim stock_val As String = CB_Stock_Type2.Text.Replace("K", "")
                        two = two * CInt(stock_val) / 18
                        Equivalent_18K = CDbl(two) + Equivalent_18K
                    End If
                End If



                ' Cost and selling totals restart at zero on every call and build up only from the
                ' non-empty charge boxes below.
                Overall_cost = "0"
                Overall_Selling = "0"
                ' When the stone-details flag is not "1", the stone and service selling values
                ' equal their cost boxes, so the selling total matches the cost total.
                If Frm_Main.DIAMOND_ITEMS_STONE_DETAILS_FLAG <> "1" Then
                    Total_Services_Selling = T_P_Other7.Text
                    Total_Stones_Selling_Price = T_P_Total_Diamond_Stones.Text
                End If


                If T_P_Total_Labor.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Total_Labor.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Total_Labor.Text
                End If
                ' Cost adds the stone cost box but selling adds Total_Stones_Selling_Price. With
                ' labor 50, stone cost 200 and stone selling 260, cost is 250 and selling is 310.
                If T_P_Total_Diamond_Stones.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Total_Diamond_Stones.Text
                    Overall_Selling = CDbl(Overall_Selling) + Total_Stones_Selling_Price
                End If
                If T_P_Settings.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Settings.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Settings.Text
                End If
                If T_P_Polish.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Polish.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Polish.Text
                End If
                If T_P_Other1.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other1.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other1.Text
                End If
                If T_P_Other2.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other2.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other2.Text
                End If
                If T_P_Other3.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other3.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other3.Text
                End If
                If T_P_Other4.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other4.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other4.Text
                End If
                If T_P_Other5.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other5.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other5.Text
                End If
                If T_P_Other6.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other6.Text
                    Overall_Selling = CDbl(Overall_Selling) + T_P_Other6.Text
                End If
                ' This pairs the cost box with Total_Services_Selling in the same way as the
                ' stones.
                If T_P_Other7.Text <> "" Then
                    Overall_cost = CDbl(Overall_cost) + T_P_Other7.Text
                    Overall_Selling = CDbl(Overall_Selling) + Total_Services_Selling
                End If

                ' This choice, like the before-uplift and label totals below, depends on
                ' Currency_Control.
                If CB_Prices_Secondary_Currency.Checked Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' In "Multiply" mode each buying price is divided by LBP_RATE_Buy. In the
                        ' other mode it is multiplied by it, so a rate of 0 makes "Multiply"
                        ' divide by zero.
                        T_Cost_Raw_Material.Text = (Equivalent_18K * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy))
                    Else
                        T_Cost_Raw_Material.Text = (Equivalent_18K * Frm_Main.LBP_RATE_Buy * Gold_Buying_18K_Real) + (Equivalent_Silver * Frm_Main.Silver_925_Buying * Frm_Main.LBP_RATE_Buy) + (Equivalent_Platinum * Frm_Main.Platinum_Buying * Frm_Main.LBP_RATE_Buy)
                    End If
                Else
                    ' Without the secondary currency, equivalents are priced directly at the base
                    ' buying rates.
                    T_Cost_Raw_Material.Text = (Equivalent_18K * Gold_Buying_18K_Real) + (Equivalent_Silver * Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * Frm_Main.Platinum_Buying)
                End If


                T_P_Overall_Cost.Text = Overall_cost
                T_P_Overall_Selling.Text = Overall_Selling

                ' When the cost is fixed, the before-uplift total keeps its current value.
                If CB_Fixed_Cost_Price.Checked = False Then
                    ' With Skip checked, metal is left out and the before-uplift total is only the
                    ' summed charges.
                    If CB_Skip.Checked Then
                        T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Overall_Cost.Text
                    Else
                        If CB_Prices_Secondary_Currency.Checked Then
                            If Frm_Main.Currency_Control = "Multiply" Then
                                T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Overall_Cost.Text + (Equivalent_18K * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy))
                            Else
                                T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Overall_Cost.Text + (Equivalent_18K * Frm_Main.LBP_RATE_Buy * Gold_Buying_18K_Real) + (Equivalent_Silver * Frm_Main.Silver_925_Buying * Frm_Main.LBP_RATE_Buy) + (Equivalent_Platinum * Frm_Main.Platinum_Buying * Frm_Main.LBP_RATE_Buy)
                            End If
                        Else
                            T_P_TOTAL_COST_BEFORE_UPLIFT.Text = T_P_Overall_Cost.Text + (Equivalent_18K * Gold_Buying_18K_Real) + ((Equivalent_Silver * Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * Frm_Main.Platinum_Buying))
                        End If
                    End If
                    ' The total is rounded to 2 places after being built, whichever currency form
                    ' was used.
                    T_P_TOTAL_COST_BEFORE_UPLIFT.Text = Math.Round(CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text), 2)
                End If

                ' The handler is invoked directly with Nothing arguments. The selling price step
                ' below reads T_P_Total_Cost, which this branch never writes itself, so this call
                ' must stay ahead of it.
                T_COST_MARGING_PERCENTAGE_INCREASE_TextChanged(Nothing, Nothing)

                If T_P_Margin_Profit.Text = "" Then T_P_Margin_Profit.Text = "0"
                If CB_Fixed_Selling_Price.Checked = False Then
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        ' Multiplier mode takes cost times margin, so 200 * 1.5 = 300. Percentage
                        ' mode adds the margin share, so 200 with 25 gives 250. Any other setting
                        ' leaves the selling text unchanged before rounding.
                        T_P_Selling_Price.Text = T_P_Total_Cost.Text * T_P_Margin_Profit.Text
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        T_P_Selling_Price.Text = T_P_Total_Cost.Text + (T_P_Total_Cost.Text * 0.01 * T_P_Margin_Profit.Text)
                    End If
                    T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                End If
            ElseIf CB_Fixed_Cost_Price.Checked = False AndAlso DG.Item("Inventory_Type", DG.SelectedRows.Item(0).Index).Value.ToString = "Production" Then
                ' This branch writes T_P_Total_Cost itself from the overall cost box plus metal,
                ' rather than through the margin handler.
                T_P_Total_Cost.Text = T_P_Overall_Cost.Text + (Equivalent_18K * Gold_Buying_18K_Real) + ((Equivalent_Silver * Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * Frm_Main.Platinum_Buying))
                If T_P_Margin_Profit.Text = "" Then T_P_Margin_Profit.Text = "0"
                If CB_Fixed_Selling_Price.Checked = False Then
                    ' The selling base uses the overall selling box, so stone and service selling
                    ' values carry through to the price.
                    Dim Selling_Base As String = T_P_Overall_Selling.Text + (Equivalent_18K * Gold_Buying_18K_Real) + ((Equivalent_Silver * Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * Frm_Main.Platinum_Buying))
                    If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                        T_P_Selling_Price.Text = Selling_Base * T_P_Margin_Profit.Text
                    ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                        ' The margin is taken on cost but added to the selling base. With Selling_Base 120,
                        ' a cost of 100 and 20%, the result is 120 + 20 = 140.
                        T_P_Selling_Price.Text = Selling_Base + (T_P_Total_Cost.Text * 0.01 * T_P_Margin_Profit.Text)
                    End If
                    T_P_Selling_Price.Text = Math.Round(CDbl(T_P_Selling_Price.Text), 2)
                End If
            End If
            ' This runs after either branch, and also when neither ran because the cost is fixed
            ' and external calculation is off.
            T_Virtual_Cost_Price_Increase_TextChanged(Nothing, Nothing)


            ' The label total mirrors the before-uplift rules, but it starts from overall selling
            ' and is computed whether or not the cost price is fixed.
            If CB_Skip.Checked Then
                TOTAL_SELLING_VIRTUAL = T_P_Overall_Selling.Text
            Else
                If CB_Prices_Secondary_Currency.Checked Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        TOTAL_SELLING_VIRTUAL = T_P_Overall_Selling.Text + (Equivalent_18K * (Gold_Buying_18K_Real / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Silver * (Frm_Main.Silver_925_Buying / Frm_Main.LBP_RATE_Buy)) + (Equivalent_Platinum * (Frm_Main.Platinum_Buying / Frm_Main.LBP_RATE_Buy))
                    Else
                        TOTAL_SELLING_VIRTUAL = T_P_Overall_Selling.Text + (Equivalent_18K * Frm_Main.LBP_RATE_Buy * Gold_Buying_18K_Real) + (Equivalent_Silver * Frm_Main.Silver_925_Buying * Frm_Main.LBP_RATE_Buy) + (Equivalent_Platinum * Frm_Main.Platinum_Buying * Frm_Main.LBP_RATE_Buy)
                    End If
                Else
                    TOTAL_SELLING_VIRTUAL = T_P_Overall_Selling.Text + (Equivalent_18K * Gold_Buying_18K_Real) + ((Equivalent_Silver * Frm_Main.Silver_925_Buying) + (Equivalent_Platinum * Frm_Main.Platinum_Buying))
                End If
            End If
            ' With overall selling 310 and metal worth 300, the label reads "T.Selling 610". A
            ' failure anywhere above means the label is never updated.
            L_Total_Selling.Text = "T.Selling " & Math.Round(CDbl(TOTAL_SELLING_VIRTUAL), 2)

        Catch : End Try

    End Sub

End Class
