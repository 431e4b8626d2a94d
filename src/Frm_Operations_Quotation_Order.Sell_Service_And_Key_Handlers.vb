' Adds a service line to the current order, and handles key presses in three search and price
' boxes. Sell_Service checks the quantity and fills the form's shared item fields: types, weights,
' prices and discount. It then calls Insert_Into_Product_Details, reloads the order items, clears
' the search grid and hides the bulk panel, in that order. The key handlers block the apostrophe
' and turn Enter into a search or proceed click.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    Sub Sell_Service()
        If Not IsNumeric(T_Qty.Text) Then
            LocalizedMsgBox("Qty should be a number")
            Exit Sub
        End If
        Inventory_Type = "Service"
        Item_Type = "Service"
        If Stock_Purity = "" Then
            Stock_Type = "Service"
        Else
            Stock_Type = Stock_Purity
        End If
        Selling_Price_Gram = Frm_Main.Gold_Selling_18K
        Bulk_Weight_String = ""
        Invoice_Text = Bulk_Weight_String
        ' An empty or non-numeric quantity is rejected at the start, before CDbl.
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
        If T_DP_Gold.Text <> "" And T_DP_Gold.Text <> "0" Then
            Try
                ' Carat is Stock_Type without its K, so "18K" gives 18, and 10 g gives 10*18/23.88
                ' ≈ 7.54; a type such as "Service" cannot convert, so the Catch sets the weight to
                ' 0.
                Dim Carat As String = Stock_Type.Replace("K", "")
                Weight_995 = CDbl((T_DP_Gold.Text * CInt(Carat)) / 23.88)
            Catch ex As Exception
                Weight_995 = "0"
            End Try
            ' When a fund type is set, the weight is rescaled by 995 over that value; a zero
            ' weight is left unchanged.
            If Frm_Main.Main_Gold_Fund_Type <> "" And Weight_995 <> 0 Then
                Weight_995 = CDbl((Weight_995 * 995) / CDbl(Frm_Main.Main_Gold_Fund_Type))
            End If
        Else
            Weight_995 = "0"
        End If
        'Check Discount price
        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        ' Item_Discount is a percentage: price 100, quantity 2 and discount 10 give 200 -
        ' 200*0.01*10 = 180.
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01 * CDbl(Item_Discount))
        'Total price
        Cost_Extra = "0"
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text)
        'Check Discount price
        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01 * CDbl(Item_Discount))
        'Weight Diamond
        If T_DP_Diamonds.Text = "" Or T_DP_Diamonds.Text = "0" Then
            Weight_Diamond_A = "0"
        Else
            Weight_Diamond_A = T_DP_Diamonds.Text
        End If
        ' T_DP_Loss adds a percentage to the converted weight, so 7.54 with a loss of 5 becomes
        ' 7.92 after rounding to two places.
        If T_DP_Loss.Text <> "" Then Weight_995 = Math.Round(CDbl(Weight_995) + CDbl(Weight_995) * 0.01 * (T_DP_Loss.Text), 2)
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        S_ID = "0"
        Silver_Weight = "0"
        If T_DP_Gold.Text = "" Or T_DP_Gold.Text = "0" Then
            Gold_Weight = "0"
        Else
            Gold_Weight = T_DP_Gold.Text
            If Stock_Type = "" Then Stock_Type = "18K"
        End If
        Platinum_Weight = "0"
        ' The item is saved only after every field above is set; the order list is then reloaded
        ' so the new line shows.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False
    End Sub
    Private Sub T_S_Model_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Model.KeyPress
        ' Code 39 is the apostrophe, and marking it handled keeps it out of the box; Enter runs
        ' the same search as the search button.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_External_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_External_Ref_Number.KeyPress
        ' Filters the apostrophe and maps Enter to a search, the same way as the model box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_SELLING_PRICE_PER_GRAM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SELLING_PRICE_PER_GRAM.KeyPress
        ' Enter proceeds with the typed price; this box filters no characters.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Proceed_Click(Nothing, Nothing)
        End If
    End Sub

    Delegate Sub FunctionCall()
End Class
