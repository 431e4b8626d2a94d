' Keeps a diamond purchase-order item's cost, margin and selling-price boxes consistent with each
' other, and opens popups to import stock or clone a diamond. Editing the pre-uplift cost sets the
' total cost, then calls both margin handlers. The wholesale handler turns cost and margin into a
' wholesale selling price. The selling-price handler does the reverse, turning a typed price into
' a margin. The shared Trigger_Discount flag decides which of the two is allowed to run: one exits
' on 0 and the other on 1.
Imports System.Data.OleDb
Imports System.IO.Ports

Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form


    Private Sub T_P_TOTAL_COST_BEFORE_UPLIFT_TextChanged(sender As Object, e As EventArgs) Handles T_P_TOTAL_COST_BEFORE_UPLIFT.TextChanged
        ' Any increase type other than "Percentage" adds the increase box as a fixed amount. For
        ' example, a base of 1000 with 10 in the increase box gives 1100 here, or 1010 in the Else
        ' branch.
        If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
            Try
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Else
                    T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + (CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text))
                End If
            Catch
                ' If either box is not numeric, CDbl throws and the total falls back to the
                ' unchanged pre-uplift cost.
                T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            End Try
        Else
            Try
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text = "" Then
                    T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
                Else
                    T_P_Total_Cost.Text = CDbl(T_P_TOTAL_COST_BEFORE_UPLIFT.Text) + (CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text))
                End If
            Catch
                T_P_Total_Cost.Text = T_P_TOTAL_COST_BEFORE_UPLIFT.Text
            End Try
        End If

        ' These calls pass Nothing as sender and arguments, so the handlers must not depend on
        ' them. They recompute the derived margin and wholesale price from the new total.
        T_P_Margin_Profit_TextChanged(Nothing, Nothing)
        T_P_Margin_Profit_WS_TextChanged(Nothing, Nothing)


    End Sub

    Private Sub Timer_Scale_Tick(sender As Object, e As EventArgs) Handles Timer_Scale.Tick
        ' Any exception from the balance connection call is discarded, so a failed attempt does
        ' not escape the Tick handler.
        Try
            Load_Balance_Connection_NEW()
        Catch
        End Try

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_Import_Weight_B.Click
        ' Fills in the popup's shared default instance before showing it. Receiver "Diamond PO2"
        ' tells the popup which caller to return data to, and this weight-only import hides the
        ' quantity fields.
        Frm_Popup_Import_Stock.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Popup_Import_Stock.Stock_Description = T_Description.Text
        Frm_Popup_Import_Stock.Receiver = "Diamond PO2"
        Frm_Popup_Import_Stock.L_Weight.Text = "Weight"
        Frm_Popup_Import_Stock.L_QTY.Visible = False
        Frm_Popup_Import_Stock.T_QTY.Visible = False
        Frm_Popup_Import_Stock.Show()
    End Sub

    Private Sub T_P_Margin_Profit_WS_TextChanged(sender As Object, e As EventArgs) Handles T_P_Margin_Profit_WS.TextChanged
        Try
            ' S (cost base) and A (metal value) are held as strings, so every intermediate sum is
            ' turned into text and read back through CDbl.
            Dim S As String = "0"
            Dim A As String

            ' When Trigger_Discount is 0, the price is being driven from the other direction, so
            ' this handler does nothing.
            If Trigger_Discount = 0 Then
                Exit Sub
            End If
            Dim V_18k As String = Gold_Selling_18K

            If CB_Fixed_Cost_Price.Checked = CheckState.Unchecked Then
                If CB_Prices_Secondary_Currency.Checked = False Then
                    ' The cost base is overall cost plus the 18K gold, silver and platinum
                    ' equivalents valued at current selling rates. For example, 500 + 2 × 60 = 620
                    ' with no silver or platinum.
                    S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K)) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling)) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling))

                Else
                    ' In secondary-currency mode only the metal values are converted by
                    ' LBP_RATE_SELL: divided under "Multiply", multiplied otherwise. Overall cost
                    ' is added as it is.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K)) / CDbl(Frm_Main.LBP_RATE_SELL) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling)) / CDbl(Frm_Main.LBP_RATE_SELL) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling)) / CDbl(Frm_Main.LBP_RATE_SELL)

                    Else
                        S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) * CDbl(Frm_Main.LBP_RATE_SELL)) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_SELL)) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_SELL))
                    End If
                End If
                ' The same uplift rules as the total-cost handler apply. For example, 620 with a
                ' 10 percent increase becomes 682.
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text <> "" Then
                    If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                        S = CDbl(S) + (CDbl(S) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text))
                    Else
                        S = CDbl(S) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                End If

            Else


                ' With a fixed cost price, the total cost box, which already holds the uplift,
                ' becomes the base. An empty box is written back as "0" first.
                If T_P_Total_Cost.Text = "" Then
                    T_P_Total_Cost.Text = "0"
                End If

                S = T_P_Total_Cost.Text

            End If
            If CB_Fixed_Cost_Price.Checked = CheckState.Unchecked Then
                ' The metal value A is converted with LBP_RATE_Buy, not the sell rate used for S.
                If CB_Prices_Secondary_Currency.Checked = True Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        A = (CDbl(T_P_Equivalent_Gold_18K.Text) * (CDbl(Gold_Selling_18K) / CDbl(Frm_Main.LBP_RATE_Buy))) +
                    (CDbl(T_P_Equivalent_Silver_952.Text) * (CDbl(Frm_Main.Silver_925_Selling) / CDbl(Frm_Main.LBP_RATE_Buy))) +
                    (CDbl(T_P_Equivalent_Platinum.Text) * (CDbl(Frm_Main.Platinum_Selling) / CDbl(Frm_Main.LBP_RATE_Buy)))

                    Else
                        A = (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Frm_Main.LBP_RATE_Buy) * CDbl(Gold_Selling_18K)) +
                    (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_Buy)) +
                    (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_Buy))
                    End If

                Else
                    A = (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K)) +
                    (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling)) +
                    (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling))

                End If

                ' Without a fixed cost, the price is built on Overall_Selling plus the metal value
                ' A, not on S. Any setting other than "Multiplier" is treated as a percentage.
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    If T_P_Margin_Profit_WS.Text <> "" And T_P_Margin_Profit_WS.Text <> "0" Then
                        ' An empty or "0" margin leaves the wholesale price untouched. For
                        ' example, (400 + 120) × 1.5 = 780.
                        T_P_Selling_Price_WS.Text = (CDbl(Overall_Selling) + CDbl(A)) * CDbl(T_P_Margin_Profit_WS.Text)
                    End If
                Else
                    If T_P_Margin_Profit_WS.Text <> "" And T_P_Margin_Profit_WS.Text <> "0" Then

                        ' For example, 520 + 520 × 0.01 × 20 = 624.
                        T_P_Selling_Price_WS.Text = CDbl(Overall_Selling) + CDbl(A) + ((CDbl(Overall_Selling) + CDbl(A)) * 0.01 * CDbl(T_P_Margin_Profit_WS.Text))
                    End If

                End If

            Else
                ' With a fixed cost, the price is built on S. A margin setting that is neither
                ' "Multiplier" nor "Percentage" leaves the price as it was.
                If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                    If T_P_Margin_Profit_WS.Text <> "" And T_P_Margin_Profit_WS.Text <> "0" Then
                        T_P_Selling_Price_WS.Text = CDbl(S) * CDbl(T_P_Margin_Profit_WS.Text)
                    End If

                ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then

                    If T_P_Margin_Profit_WS.Text <> "" And T_P_Margin_Profit_WS.Text <> "0" Then
                        T_P_Selling_Price_WS.Text = CDbl(S) + (CDbl(S) * CDbl(T_P_Margin_Profit_WS.Text) * 0.01)
                    End If

                End If
            End If

            ' Rounds to two decimals. An empty or non-numeric price makes CDbl throw, and the
            ' Catch then sets the price to "0".
            T_P_Selling_Price_WS.Text = Math.Round(CDbl(T_P_Selling_Price_WS.Text), 2)

            ' One specific business name gets whole-number wholesale prices.
            If Frm_Main.Business_Name = "SampleJeweller" Then
                T_P_Selling_Price_WS.Text = Math.Round(CDbl(T_P_Selling_Price_WS.Text), 0)
            End If

        Catch
            T_P_Selling_Price_WS.Text = "0"
        End Try
    End Sub

    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click
        ' Receiver tells the barcode popup which action to perform with the barcode it picks.
        Frm_PopUp_Existing_Barcode.Receiver = "Clone Diamond From Ext Ref"
        Frm_PopUp_Existing_Barcode.Show()
    End Sub

    Private Sub B_Carat_Import1_Click(sender As Object, e As EventArgs) Handles BP_Carat_Import1.Click
        ' A category must be chosen before importing by carat, so the import cannot start without
        ' one.
        If CB_Category.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Select your category First")
            Exit Sub
        End If
        Frm_Popup_Import_Stock.External_Ref_Number = T_External_Ref_Number.Text
        Frm_Popup_Import_Stock.Stock_Description = T_Description.Text
        ' Unlike the weight import, this passes the PO id and keeps the quantity fields visible.
        Frm_Popup_Import_Stock.PD_ID = T_PO_ID.Text
        Frm_Popup_Import_Stock.Receiver = "Diamond PO-1"
        Frm_Popup_Import_Stock.L_Weight.Text = "Carat"
        Frm_Popup_Import_Stock.Show()
    End Sub

    ''' <summary>
    ''' The inverse of the wholesale handler: it builds the same cost base S, then solves for the
    ''' margin that would give the typed selling price.
    ''' </summary>
    Private Sub T_P_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_P_Selling_Price.TextChanged
        Try
            Dim S As String = "0"
            Dim A As String

            ' This runs only while Trigger_Discount is not 1.
            If Trigger_Discount = 1 Then
                Exit Sub
            End If
            Dim V_18k As String = Gold_Selling_18K

            If CB_Fixed_Cost_Price.Checked = CheckState.Unchecked Then
                If CB_Prices_Secondary_Currency.Checked = False Then
                    S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K)) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling)) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling))

                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K)) / CDbl(Frm_Main.LBP_RATE_SELL) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling)) / CDbl(Frm_Main.LBP_RATE_SELL) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling)) / CDbl(Frm_Main.LBP_RATE_SELL)

                    Else
                        S = CDbl(T_P_Overall_Cost.Text) + (CDbl(T_P_Equivalent_Gold_18K.Text) * CDbl(Gold_Selling_18K) * CDbl(Frm_Main.LBP_RATE_SELL)) +
                        (CDbl(T_P_Equivalent_Silver_952.Text) * CDbl(Frm_Main.Silver_925_Selling) * CDbl(Frm_Main.LBP_RATE_SELL)) +
                        (CDbl(T_P_Equivalent_Platinum.Text) * CDbl(Frm_Main.Platinum_Selling) * CDbl(Frm_Main.LBP_RATE_SELL))
                    End If
                End If
                If T_COST_MARGING_PERCENTAGE_INCREASE.Text <> "" Then
                    If Frm_Main.Diamond_PO_COST_Inc_Type = "Percentage" Then
                        S = CDbl(S) + (CDbl(S) * 0.01 * CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text))
                    Else
                        S = CDbl(S) + CDbl(T_COST_MARGING_PERCENTAGE_INCREASE.Text)
                    End If
                End If

            Else


                If T_P_Total_Cost.Text = "" Then
                    T_P_Total_Cost.Text = "0"
                End If

                S = T_P_Total_Cost.Text

            End If

            If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
                ' A cost base of zero skips the division, leaving the margin box as it was. For
                ' example, a price of 930 over a base of 620 gives a multiplier of 1.5.
                If T_P_Selling_Price.Text <> "" And T_P_Selling_Price.Text <> "0" And CDbl(S) <> 0 Then
                    T_P_Margin_Profit.Text = (CDbl(T_P_Selling_Price.Text) / CDbl(S))
                End If
            ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
                If T_P_Selling_Price.Text <> "" And T_P_Selling_Price.Text <> "0" And CDbl(S) <> 0 Then
                    ' The margin is the markup as a percentage of S. For example, (930 − 620) /
                    ' 6.2 = 50.
                    T_P_Margin_Profit.Text = (CDbl(T_P_Selling_Price.Text) - CDbl(S)) / (CDbl(S) * 0.01)
                End If
            End If
            ' Rounds the margin to two decimals. If the margin box is empty or not numeric, the
            ' Catch resets it to "0".
            T_P_Margin_Profit.Text = Math.Round(CDbl(T_P_Margin_Profit.Text), 2)
        Catch
            T_P_Margin_Profit.Text = "0"
        End Try
    End Sub

End Class
