' Prices one bulk (weighed) stock line for a sales order and saves it, lets the user edit a saved
' line's description, and limits the keys accepted by several text boxes. The bulk routine reads
' the weight from T_Weight and the metal from Stock_Type, takes per-gram rates from Frm_Main, and
' applies labor, loss, fixed charges, margin and client discount, leaving the results in
' form-level fields. It then looks up the inventory S_ID, assigns the weight to the gold, silver
' or platinum field, and calls Insert_Into_Product_Details before reloading the order grid. The
' description update writes to Order_Details for the row selected in DG_Details and reloads the
' same grid.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

#Region "Sell Purchase Order"
#Region "Purchase Order - Sell"
#Region "Purchase Order - Sell - Bulk"
    ''' <summary>
    ''' Stock_Type, Stock_Id, Loss, Fixed_Selling_Price, Fixed_Cost_Price, the labor rates,
    ''' Margin_Profit and Client_Discount must be set before the call; apart from Loss and
    ''' Client_Discount, which are checked for blank, a blank or non-numeric value makes CDbl throw.
    ''' </summary>
    Sub Sell_Purchase_Order_Bulk()
        T_Weight.Text.Replace(vbCrLf, "")
        Gold_Weight = T_Weight.Text
        ' Weight_995 starts at "0" and only the carat branches add to it, so silver and platinum
        ' keep it at zero through the later loss and fund scaling.
        Weight_995 = "0"
        ' Each branch sets the per-gram Price as the labor rate plus that metal's selling rate
        ' from Frm_Main, and builds the invoice label, such as "18K: 5 (g)".
        If Stock_Type = "18K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_18K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ' Weight times the 18K value divided by 995; for weight 10 and a value of 750 that is
            ' about 7.54.
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_18K_Value) / 995
            Bulk_Weight_String = "18K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "14K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_14K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_14K_Value) / 995
            Bulk_Weight_String = "14K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "9K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_9K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_9K_Value) / 995
            Bulk_Weight_String = "9K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "21K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_21K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_21K_Value) / 995
            Bulk_Weight_String = "21K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "22K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_22K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_22K_Value) / 995
            Bulk_Weight_String = "22K: " & Gold_Weight & " (g)"
        ElseIf Stock_Type = "24K" Then
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_24K)
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_24K_Value) / 995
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
            Dim Carat_Gold = Stock_Type.Replace("K", "")
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + CDbl(Frm_Main.Gold_Selling_18K) * CInt(Carat_Gold) / 18
            Selling_Price_Gram = CDbl(Frm_Main.Gold_Selling_18K) * CInt(Carat_Gold) / 18
            Weight_995 = CDbl(Weight_995) + CDbl(Gold_Weight) * CInt(Carat_Gold) / 23.88
            Bulk_Weight_String = Carat_Gold & "K: " & Gold_Weight & " (g)"
        End If
        Invoice_Text = Bulk_Weight_String
        If Loss <> "" Then
            ' Loss is a percentage: Loss "2" turns 7.54 into 7.54*1.02, about 7.69.
            Weight_995 = CDbl(Weight_995) + CDbl(Weight_995) * CDbl(Loss) * 0.01
        End If
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' Rescales to the fund type: with Main_Gold_Fund_Type "999", 7.69*995/999 is about
            ' 7.66.
            Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
        End If
        ' Per-gram price times the weight plus its loss share, plus the fixed charge: per gram 60,
        ' weight 10, loss 2 and fixed 5 give 60*10.2+5 = 617.
        Price = CDbl(Price) * (CDbl(Gold_Weight) + CDbl(Gold_Weight) * If(Loss <> "", CDbl(Loss), 0) * 0.01) + CDbl(Fixed_Selling_Price)
        ' Uses only labor and the fixed charge, and is the only value multiplied by T_Qty.
        Money_Selling_Price = (CDbl(Gold_Labor_Selling_Price_Gram) * CDbl(Gold_Weight) + CDbl(Fixed_Selling_Price)) * CDbl(T_Qty.Text)
        ' Multiplier mode with Margin_Profit 1.1 turns 617 into 678.7, and Percentage mode with 10
        ' gives the same result; Money_Selling_Price takes the margin only when the skip flag is
        ' "0", and any other mode leaves both values unchanged.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = CDbl(Price) * CDbl(Margin_Profit)
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit)
            End If
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            Price = CDbl(Price) + CDbl(Price) * 0.01 * CDbl(Margin_Profit)
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = CDbl(Money_Selling_Price) + CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)
            End If
        End If
        Total_Price = CDbl(Price)
        Item_Discount = Client_Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        ' The client discount is a percentage, and a blank one counts as zero: 678.7 with 5 gives
        ' 644.765.
        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
        ' The cost side has the same branches, using the labor cost rate plus the buying rate;
        ' silver and platinum take Frm_Main's selling rates here.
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
            Dim Carat_Gold = Stock_Type.Replace("K", "")
            Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(Carat_Gold) / 18
            Buying_Price_Gram = CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(Carat_Gold) / 18
        End If
        ' Cost gets the same loss growth plus Fixed_Cost_Price, but no margin or discount.
        Cost_Price = CDbl(Cost_Price) * (CDbl(Gold_Weight) + CDbl(Gold_Weight) * 0.01 * If(Loss <> "", CDbl(Loss), 0)) + CDbl(Fixed_Cost_Price)
        Cost_Extra = "0"
        ' Price and Client_Discount have not changed, so this gives the same Total_Price and
        ' Final_Price as above.
        Total_Price = CDbl(Price)
        Item_Discount = Client_Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        Final_Price = CDbl(Total_Price) - CDbl(Total_Price) * 0.01 * CDbl(Item_Discount)
        ' Bulk lines carry no diamond or other-stone weight, so these fields are zeroed before the
        ' insert.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' Finds the S_Id of the non-deleted inventory row; a null Stock_Id is sent as an empty
        ' string.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' Reads the first cell of the DG_Temp result, so an ID with no match throws here, and
        ' nothing in this routine catches it.
        S_ID = DG_Temp.Item(0, 0).Value.ToString
        ' Only one metal field keeps the weight; carat types leave it in Gold_Weight.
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
        ' The insert reads the fields set above; after it, the grid is reloaded and cleared, the
        ' bulk panel is hidden and the button text is reset.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False
        B_Proceed.Text = "Proceed"
    End Sub
#End Region
#End Region

#End Region

#Region "service desc"
    ''' <summary>
    ''' Drops the apostrophe key (code 39) in the description box; every other key passes.
    ''' </summary>
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles B_Update_Description, setting Description on the Order_Details row whose ID is in
    ''' the selected DG_Details row.
    ''' </summary>
    Private Sub B_Save_Sales_Click(sender As Object, e As EventArgs) Handles B_Update_Description.Click
        Try
            sql = " Update Order_Details set Description=@Description 
        where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            ' Throws when no row or the blank last row is selected; the Catch turns that into the reselect message.
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows.Item(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' After a successful update, hides the discount and description panels and the bill
            ' item button, then reloads the items.
            P_Discount.Visible = False
            P_Description.Visible = False
            B_BILL_ITEM.Visible = False
            Load_Order_Items()
        Catch ex As Exception When TypeOf ex Is ArgumentOutOfRangeException OrElse TypeOf ex Is NullReferenceException
            Cls_Other_Functions.LocalizedMsgBox("Select The Item to update again!")
        Catch ex As Exception
            ' Any other failure shows its message, and Finally closes the connection if an
            ' exception left it open.
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Typed keys are limited to digits, backspace (8) and the period (46), and a period is
    ''' accepted only when the text has none yet.
    ''' </summary>
    Private Sub T_Carat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Carat.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Carat.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The same rule as the carat box, so a stone quantity may include decimals.
    ''' </summary>
    Private Sub T_Stone_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stone_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Stone_Qty.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region

End Class
