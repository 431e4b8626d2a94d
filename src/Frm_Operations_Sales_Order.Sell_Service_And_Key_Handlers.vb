' Adds a service line to the open sales order and gives several order inputs keyboard behaviour.
' Sell_Service fills form-level fields (type, weights, price, discount), then calls
' Insert_Into_Product_Details, reloads the order items and clears the search grid, so every field
' must be set before that insert call. The key handlers block the apostrophe character and map
' Enter to a search or proceed click.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraBars
Imports System.Data.OleDb

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Public Sub Sell_Service()
        Inventory_Type = "Service"


        Item_Type = "Service"
        ' With no purity chosen the stock type is "Service"; otherwise the purity text such as
        ' "18K" is kept so the gold conversion below can read its karat.
        If Stock_Purity = "" Then

            Stock_Type = "Service"
        Else
            Stock_Type = Stock_Purity
        End If

        Selling_Price_Gram = Frm_Main.Gold_Selling_18K
        Bulk_Weight_String = ""
        Invoice_Text = Bulk_Weight_String

        ' Total is the unit Price times the quantity text, relying on implicit conversion of that
        ' text.
        Total_Price = Price * T_Qty.Text
        If T_DP_Gold.Text <> "" And T_DP_Gold.Text <> "0" Then
            Dim S_Type As String
            Try
                S_Type = Stock_Type.Replace("K", "")
                ' Karat number times weight over 23.88, e.g. 10 g of "18K" gives 10*18/23.88 ≈
                ' 7.54; a stock type like "Service" makes CInt fail, so the weight falls back to
                ' 0.
                Weight_995 = (CDbl(T_DP_Gold.Text) * CInt(S_Type) / 23.88)
            Catch ex As Exception
                Weight_995 = "0"
            End Try

            ' A set fund type rescales the weight by 995 over that value, so a fund type of 995
            ' leaves it unchanged.
            If Frm_Main.Main_Gold_Fund_Type <> "" And Weight_995 <> 0 Then
                Weight_995 = (Weight_995 * 995) / Frm_Main.Main_Gold_Fund_Type
            End If
        Else
            Weight_995 = "0"
        End If

        Item_Discount = Client_Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        ' Discount is a percentage: a total of 200 with discount 10 gives 200 - 2*10 = 180.
        Final_Price = Total_Price - (Total_Price * 0.01) * (Item_Discount)

        Cost_Extra = "0"

        Total_Price = Price * T_Qty.Text
        Item_Discount = Client_Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        Final_Price = Total_Price - (Total_Price * 0.01) * (Item_Discount)

        If T_DP_Diamonds.Text = "" Or T_DP_Diamonds.Text = "0" Then
            Weight_Diamond_A = "0"
        Else
            Weight_Diamond_A = T_DP_Diamonds.Text
        End If


        ' Loss is a percentage added to the converted weight and rounded to two decimals, e.g.
        ' 7.54 with loss 2 gives 7.69.
        If T_DP_Loss.Text <> "" Then
            Weight_995 = Math.Round(Weight_995 + (Weight_995 * 0.01) * T_DP_Loss.Text, 2)
        End If

        Weight_Diamond_b = "0"
        Weight_OS = "0"
        S_ID = "0"

        Silver_Weight = "0"
        If T_DP_Gold.Text = "" Or T_DP_Gold.Text = "0" Then
            Gold_Weight = "0"
        Else
            Gold_Weight = T_DP_Gold.Text
            If Stock_Type = "" Then
                Stock_Type = "18K"
            End If
        End If
        Platinum_Weight = "0"


        ' The insert reads the fields set above, and the reload shows the new line before the grid
        ' and bulk panel are reset.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False
    End Sub
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
    End Sub
    Private Sub T_S_Model_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Model.KeyPress
        ' Character 39 is the apostrophe; marking it handled keeps it out of the box, while Enter
        ' runs the search.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_External_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_External_Ref_Number.KeyPress
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Enter confirms the price by running the proceed button handler.
    ''' </summary>
    Private Sub T_SELLING_PRICE_PER_GRAM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SELLING_PRICE_PER_GRAM.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Proceed_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_DP_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_DP_Cost_Price.KeyPress
    End Sub

    Private Sub T_DP_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_DP_Loss.KeyPress
    End Sub

    Private Sub T_Price_Secondary_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Price_Secondary.KeyPress
    End Sub

    Delegate Sub FunctionCall()

End Class
