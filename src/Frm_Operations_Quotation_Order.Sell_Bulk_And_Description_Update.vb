' Prices a bulk metal sale from the weight the user typed and adds it as an order line; it also
' handles the description editor and digit-only key filters for the carat and stone quantity
' boxes. Sell_Purchase_Order_Bulk picks per-gram selling and buying rates from Frm_Main by
' Stock_Type. It then applies the loss percentage, margin and client discount, resolves S_ID from
' Inventory, and writes the results into form fields before calling Insert_Into_Product_Details
' and Load_Order_Items. The description button writes T_Description back to Quotation_Details for
' the selected grid row and reloads the items.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    Sub Sell_Purchase_Order_Bulk()

        ' Line breaks are stripped so the weight text can be converted to a number when it is
        ' assigned to Gold_Weight.
        T_Weight.Text = T_Weight.Text.Replace(vbNewLine, "")
        Gold_Weight = T_Weight.Text

        ' Reset to zero so the accumulation below never carries over a previous item; Silver and
        ' Platinum leave it at zero.
        Weight_995 = "0"
        If Stock_Type = "18K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_18K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_18K_Value / 995
            Bulk_Weight_String = "18K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "14K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_14K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_14K_Value / 995
            Bulk_Weight_String = "14K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "9K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_9K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_9K_Value / 995
            Bulk_Weight_String = "9K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "21K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_21K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_21K_Value / 995
            Bulk_Weight_String = "21K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "22K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_22K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_22K_Value / 995
            Bulk_Weight_String = "22K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "24K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_24K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_24K_Value / 995
            Bulk_Weight_String = "24K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "Silver" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Silver_925_Selling)
            Selling_Price_Gram = Frm_Main.Silver_925_Selling
            Bulk_Weight_String = "Silver: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "Platinum" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Platinum_Selling)
            Selling_Price_Gram = Frm_Main.Platinum_Selling
            Bulk_Weight_String = "Platinum: " & Gold_Weight & " (g)"
        ElseIf Stock_Type.Contains("K") Then
            Dim Gold_Carat = Stock_Type.Replace("K", "")
            Price = Gold_Labor_Selling_Price_Gram + (Frm_Main.Gold_Selling_18K * CInt(Gold_Carat) / 18)
            Selling_Price_Gram = (Frm_Main.Gold_Selling_18K * CInt(Gold_Carat) / 18)
            Weight_995 = Weight_995 + Gold_Weight * CInt(Gold_Carat) / 23.88
            Bulk_Weight_String = Gold_Carat & "K: " & Gold_Weight & " (g)"
        End If

        Invoice_Text = Bulk_Weight_String

        ' Loss is a percentage added on top, so a loss of 2 raises the 995 weight by 2%.
        If Loss <> "" Then
            Weight_995 = Weight_995 + Weight_995 * Loss * 0.01
        End If
        ' Rescales the 995 equivalent to the configured fund fineness: 995/Main_Gold_Fund_Type
        ' times the weight.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        End If
        ' Per-gram price (labor + metal) times the weight plus loss, plus the fixed charge; e.g.
        ' 60/g, 10 g, loss 2: 60*10.2 + fixed.
        Price = Price * (Gold_Weight + If(Loss <> "", Gold_Weight * Loss * 0.01, 0)) + Fixed_Selling_Price

        ' Labor-only money value, multiplied by the line quantity and using the weight without
        ' loss, unlike Price.
        Money_Selling_Price = ((Gold_Labor_Selling_Price_Gram * Gold_Weight) + Fixed_Selling_Price) * T_Qty.Text

        ' Margin applies either as a factor or as a percentage; the money value is marked up only
        ' when the skip flag is "0". Any other Conf_Margin_Profit value leaves both unchanged.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price * Margin_Profit
            End If
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            Price = Price + (Price * 0.01 * Margin_Profit)
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price + (Money_Selling_Price * 0.01 * Margin_Profit)
            End If
        End If

        Total_Price = CDbl(Price)
        ' An empty client discount counts as zero; e.g. 1000 with a 5% discount gives Final_Price
        ' 950.
        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)

        ' Cost side mirrors the selling branches with buying rates; Silver and Platinum take their
        ' per-gram cost from the same Frm_Main values used for selling.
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
            Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Silver_925_Selling)
            Buying_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf Stock_Type = "Platinum" Then
            Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Platinum_Selling)
            Buying_Price_Gram = Frm_Main.Platinum_Selling
        ElseIf Stock_Type.Contains("K") Then
            Dim Gold_Carat = Stock_Type.Replace("K", "")
            Cost_Price = Gold_Labor_Cost_Price_Gram + (Frm_Main.Gold_Buying_18K_Real * CInt(Gold_Carat) / 18)
            Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real * CInt(Gold_Carat) / 18
        End If
        ' Same loss factor as the selling price, so cost and price are based on the same effective
        ' weight.
        Cost_Price = Cost_Price * (Gold_Weight + If(Loss <> "", Gold_Weight * 0.01 * Loss, 0)) + Fixed_Cost_Price

        Cost_Extra = "0"


        Total_Price = CDbl(Price)

        Item_Discount = Client_Discount
        If Item_Discount = "" Then Item_Discount = "0"
        Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)


        ' Stone weights are zeroed so a bulk line records no stone weight.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' Looks up S_Id of the stock item; a Nothing Stock_Id is sent as an empty string.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_Temp.DataSource = Dt
        ' Reads the first cell of the first row, so Stock_Id must match a non-deleted Inventory
        ' row or this indexing fails.
        S_ID = DG_Temp.Item(0, 0).Value.ToString
        ' The entered weight ends up in exactly one of the gold, silver or platinum fields and the
        ' other two are zero before the insert; for gold types Gold_Weight keeps its value.
        If Stock_Type = "Silver" Then
            Silver_Weight = Gold_Weight
            Gold_Weight = "0"
            Platinum_Weight = "0"
        ElseIf Stock_Type = "Platinum" Then
            Platinum_Weight = Gold_Weight
            Gold_Weight = "0"
            Silver_Weight = "0"
        Else
            Platinum_Weight = "0"
            Silver_Weight = "0"
        End If
        ' After the insert the item list is reloaded, the search grid cleared and the bulk panel
        ' closed.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False
        B_Proceed.Text = "Proceed"

    End Sub
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Code 39 is the apostrophe, which is swallowed so it never reaches the description text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the edited description for the row selected in DG_Details; at least one row must be
    ''' selected. Both popup panels are then hidden and the items reloaded to show the change.
    ''' </summary>
    Private Sub B_Save_Sales_Click(sender As Object, e As EventArgs) Handles B_Update_Description.Click

        sql = " Update Quotation_Details set Description=@Description " & vbNewLine &
            "        where ID= @ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows.Item(0).Index).Value.ToString)
        con.Open()

        cmd.ExecuteNonQuery()

        con.Close()
        P_Discount.Visible = False
        P_Description.Visible = False
        Load_Order_Items()
    End Sub
    Private Sub T_Carat_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Carat.KeyPress
        ' Keys.Delete has value 46, the same code as ".", so a period passes this test; the inner
        ' check then rejects a second period. Any other non-digit key is suppressed.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Carat.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Stone_Qty_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Stone_Qty.KeyPress
        ' Same filter as the carat box: digits, Backspace and one period (code 46, equal to
        ' Keys.Delete) are allowed.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Stone_Qty.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

End Class
