' Handles the form's dynamic-pricing panel and its per-gram gold price box. Proceed checks that
' description, selling price and cost price are filled in, copies them with warehouse and purity
' into form-level fields, sets the service-item flag to "1" and calls Sell_Service, which runs
' only after those fields are set. Cancel empties the boxes and hides the panel. Editing the gold
' price recomputes every karat rate on the main form unless Lock_Selling_Price_Per_Gram_Change is
' "1".
Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    Private Sub B_DO_Proceed_Click(sender As Object, e As EventArgs) Handles B_DO_Proceed.Click
        ' The checks run in this order, and the first empty box shows its message and stops. Only
        ' an exactly empty string is caught, so a box holding spaces passes.
        If T_DP_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description Is Mandatory")
            Exit Sub
        End If

        If T_DP_Selling_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Selling Price Is Mandatory")
            Exit Sub
        End If

        If T_DP_Cost_Price.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Cost Price Is Mandatory")
            Exit Sub
        End If

        Warehouse = CB_Warehouse.Text
        Cost_Price = T_DP_Cost_Price.Text
        Price = T_DP_Selling_Price.Text
        Stock_Description = T_DP_Description.Text
        Stock_Purity = CB_Purity.Text
        Service_Item_Flag = "1"

        Sell_Service()
    End Sub

    ''' <summary>
    ''' Clears the boxes so the panel opens blank next time.
    ''' </summary>
    Private Sub B_DP_CANCEL_Click(sender As Object, e As EventArgs) Handles B_DP_CANCEL.Click
        T_DP_Selling_Price.Clear()
        T_DP_Cost_Price.Clear()
        T_DP_Description.Clear()

        P_Dynamic_Pricing.Visible = False
    End Sub

    Private Sub T_Gold_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Price_Per_Gram.TextChanged
        Try

            ' Each rate is the typed price times the karat's purity in thousandths, divided by
            ' Sales_Price_Gram_Purity, then rounded. For example, a price of 100 and a divisor of
            ' 999.99 give 18K = round(75.0008) = 75.
            If Lock_Selling_Price_Per_Gram_Change <> "1" Then
                My.Forms.Frm_Main.Gold_Selling_18K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 750 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Selling_14K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 585 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Selling_9K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 375 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Selling_21K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 875 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Selling_22K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 917 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Selling_24K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 999.99 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))

                ' Buying rates use the same formula as selling rates, so each pair comes out
                ' equal.
                My.Forms.Frm_Main.Gold_Buying_18K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 750 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Buying_14K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 585 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Buying_9K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 375 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Buying_21K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 875 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Buying_22K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 917 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))
                My.Forms.Frm_Main.Gold_Buying_24K = CStr(Math.Round(CDbl(T_Gold_Price_Per_Gram.Text) * 999.99 / CDbl(My.Forms.Frm_Main.Sales_Price_Gram_Purity)))

            End If
        Catch ex As Exception
            ' Empty or non-numeric text makes CDbl throw, and the main form's rates are then
            ' reloaded instead.
            My.Forms.Frm_Main.Load_Gold_Rates()
        End Try


    End Sub
End Class
