' Handles the proceed, close-consignment, VAT price and scroll buttons of the consignment order
' form. The bulk path prices a line from its stock type's per-gram rate, labor, loss percentage,
' margin setting and client discount. It also works out a cost price and a 995 weight equivalent,
' then looks up the stock's S_ID. It then calls Insert_Into_Product_Details, Load_Order_Items and
' Clear_Grid_Result in that order. Most inputs are form fields such as Stock_Type, Loss and
' Margin_Profit, or globals on Frm_Main, and must be set before B_Proceed is pressed.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    Sub Sell_Purchase_Order_Bulk()
        T_Weight.Text.Replace(vbCrLf, "")
        ' Taken from the weight box as typed; the arithmetic below relies on VB converting this
        ' text implicitly.
        Gold_Weight = T_Weight.Text
        Weight_995 = "0"
        ' Each karat branch sets Price to labor per gram plus that karat's selling rate, keeps the
        ' rate in Selling_Price_Gram and builds the invoice label. For example, 10 g with a karat
        ' value of 750 adds 10*750/995 ≈ 7.54 to Weight_995.
        If Stock_Type = "18K" Then    ''''' Going for Selling Price per Gram 
            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_18K
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_18K_Value / 995
            Bulk_Weight_String = "18K: " & Gold_Weight & " (g)"

        Else
            If Stock_Type = "14K" Then    ''''' Going for Selling Price per Gram 
                Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_14K
                Selling_Price_Gram = Frm_Main.Gold_Selling_14K
                Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_14K_Value / 995
                Bulk_Weight_String = "14K: " & Gold_Weight & " (g)"
            Else
                If Stock_Type = "9K" Then    ''''' Going for Selling Price per Gram 
                    Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_9K
                    Selling_Price_Gram = Frm_Main.Gold_Selling_9K
                    Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_9K_Value / 995
                    Bulk_Weight_String = "9K: " & Gold_Weight & " (g)"
                Else
                    If Stock_Type = "21K" Then    ''''' Going for Selling Price per Gram 
                        Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_21K
                        Selling_Price_Gram = Frm_Main.Gold_Selling_21K
                        Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_21K_Value / 995
                        Bulk_Weight_String = "21K: " & Gold_Weight & " (g)"
                    Else
                        If Stock_Type = "22K" Then    ''''' Going for Selling Price per Gram 
                            Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_22K
                            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
                            Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_22K_Value / 995
                            Bulk_Weight_String = "22K: " & Gold_Weight & " (g)"
                        Else
                            If Stock_Type = "24K" Then    ''''' Going for Selling Price per Gram 
                                Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Gold_Selling_24K
                                Selling_Price_Gram = Frm_Main.Gold_Selling_24K
                                Weight_995 = Weight_995 + Gold_Weight * Frm_Main.Stock_Type_24K_Value / 995
                                Bulk_Weight_String = "24K: " & Gold_Weight & " (g)"
                            Else
                                ' Silver and Platinum add nothing to Weight_995, so it stays 0 for
                                ' them.
                                If Stock_Type = "Silver" Then
                                    Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Silver_925_Selling
                                    Selling_Price_Gram = Frm_Main.Silver_925_Selling
                                    Bulk_Weight_String = "Silver: " & Gold_Weight & " (g)"
                                Else
                                    If Stock_Type = "Platinum" Then
                                        Price = CDbl(Gold_Labor_Selling_Price_Gram) + Frm_Main.Platinum_Selling
                                        Selling_Price_Gram = Frm_Main.Platinum_Selling
                                        Bulk_Weight_String = "Platinum: " & Gold_Weight & " (g)"
                                    Else   ''''' Based on Entering in Bijouterie
                                        ' Any other "nK" type scales the 18K selling rate by n/18.
                                        ' For "12K" with an 18K rate of 60, the rate is 60*12/18 =
                                        ' 40 per gram, and 10 g adds 10*12/23.88 ≈ 5.03 to
                                        ' Weight_995. A remainder that is not numeric makes CInt
                                        ' throw.
                                        If Stock_Type.Contains("K") = True Then
                                            Dim w As String
                                            w = Stock_Type.Replace("K", "")
                                            Price = Gold_Labor_Selling_Price_Gram + Frm_Main.Gold_Selling_18K * CInt(w) / 18  '''' Calculation of Selling Price of the bijou based on 18 Selling Price VS Selling Price of the Carrot of the bijou to Enter 
                                            Selling_Price_Gram = Frm_Main.Gold_Selling_18K * CInt(w) / 18  '''' Calculation of Selling Price of the bijou based on 18 Selling Price VS Selling Price of the Carrot of the bijou to Enter 
                                            Weight_995 = Weight_995 + Gold_Weight * CInt(w) / 23.88
                                            Bulk_Weight_String = w & "K: " & Gold_Weight & " (g)"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Invoice_Text = Bulk_Weight_String
        ''''' Adjusting New Weight with Loss
        If Loss <> "" Then
            ' Loss is a percentage added to the equivalent weight: 7.54 with Loss 2 becomes
            ' 7.54*1.02 ≈ 7.69.
            Weight_995 = Weight_995 + (Weight_995 * Loss * 0.01)
        End If
        ''''' Adjusting New Weight with Gold Fund
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            ' Rescales by 995 over the configured fund type; this is skipped when the fund type is
            ' blank.
            Weight_995 = Weight_995 * 995 / Frm_Main.Main_Gold_Fund_Type
        End If
        ''''' Adjusting Price taking into consideration Loss
        Price = Price * (Gold_Weight + Gold_Weight * If(Loss = "", "0", Loss) * 0.01) + Fixed_Selling_Price
        ' Covers only the labor and fixed parts, multiplied by the quantity box. Metal value is
        ' left out.
        Money_Selling_Price = ((Gold_Labor_Selling_Price_Gram * Gold_Weight) + Fixed_Selling_Price) * T_Qty.Text

        ' "Multiplier" multiplies, "Percentage" adds that percent, and any other setting leaves
        ' the prices unchanged. Money_Selling_Price is adjusted only when the skip flag is "0".
        ' For example, 668 with a 10 percent margin gives 734.8.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = Price * Margin_Profit
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = Money_Selling_Price * Margin_Profit
            End If
        Else
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                Price = Price + (Price * 0.01 * Margin_Profit)
                If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                    Money_Selling_Price = Money_Selling_Price + (Money_Selling_Price * 0.01 * Margin_Profit)
                End If
            End If
        End If

        Total_Price = CDbl(Price)
        ' A blank client discount counts as 0. Otherwise the discount is a percentage taken off
        ' the total, so 734.8 with 5 gives 698.06.
        Item_Discount = Client_Discount  ''''' Get Total Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        Final_Price = Total_Price - ((Total_Price * 0.01) * Item_Discount)   ''''' Apply Total Discount 
        ''''' Adjusting Cost Price 
        If Stock_Type = "18K" Then    ''''' Going for Buying Price per Gram
            Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_18K_Real
            Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
        Else
            If Stock_Type = "14K" Then    ''''' Going for Buying Price per Gram
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_14K_Real
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            Else
                If Stock_Type = "9K" Then    ''''' Going for Buying Price per Gram
                    Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_9K_Real
                    Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
                Else
                    If Stock_Type = "21K" Then    ''''' Going for Buying Price per Gram
                        Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_21K_Real
                        Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
                    Else
                        If Stock_Type = "22K" Then    ''''' Going for Buying Price per Gram
                            Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_22K_Real
                            Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
                        Else
                            If Stock_Type = "24K" Then    ''''' Going for Buying Price per Gram
                                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Gold_Buying_24K_Real
                                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
                            Else
                                If Stock_Type = "Silver" Then
                                    Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Silver_925_Selling
                                    Buying_Price_Gram = Frm_Main.Silver_925_Selling
                                Else
                                    If Stock_Type = "Platinum" Then
                                        Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + Frm_Main.Platinum_Selling
                                        Buying_Price_Gram = Frm_Main.Platinum_Selling
                                    Else   ''''' Based on Entering in Bijouterie
                                        If Stock_Type.Contains("K") = True Then
                                            Dim Karat As String
                                            Karat = Stock_Type.Replace("K", "")
                                            Cost_Price = Gold_Labor_Cost_Price_Gram + Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18  '''' Calculation of Buying Price of the bijou based on 18 Buying Price VS Buying Price of the Carrot of the bijou to Enter 
                                            Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real * CInt(Karat) / 18  '''' Calculation of Buying Price of the bijou based on 18 Buying Price VS Buying Price of the Carrot of the bijou to Enter 
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Cost is scaled by the same loss-inflated weight as the selling price, then the fixed
        ' cost is added.
        Cost_Price = Cost_Price * (Gold_Weight + (Gold_Weight * 0.01 * If(Loss = "", "0", Loss))) + Fixed_Cost_Price
        Cost_Extra = "0"
        Total_Price = CDbl(Price)
        Item_Discount = Client_Discount  ''''' Get Total Discount
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        Final_Price = Total_Price - ((Total_Price * 0.01) * Item_Discount)  ''''' Apply Total Discount 
        ' Zeroed so that a bulk line is inserted with none of these weights.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' Finds the non-deleted inventory row for Stock_Id. A Nothing Stock_Id is sent as an empty
        ' string.
        sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim d As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(d)
        con.Close()
        ' The result is read back through DG_Temp. If no row matched, reading cell (0,0) throws
        ' before anything is inserted.
        DG_Temp.DataSource = d       ''''' Fill D'
        S_ID = DG_Temp.Item(0, 0).Value.ToString  '''' Get Stock S_ID
        ' Moves the entered weight into the field for its metal and zeroes the other two, so the
        ' insert sees silver or platinum weight in its own column. Karat types keep the weight in
        ' Gold_Weight.
        If Stock_Type = "Silver" Then
            Silver_Weight = Gold_Weight
            Gold_Weight = "0"
            Platinum_Weight = "0"
        Else
            If Stock_Type = "Platinum" Then
                Platinum_Weight = Gold_Weight
                Gold_Weight = "0"
                Silver_Weight = "0"
            Else
                Platinum_Weight = "0"
                Silver_Weight = "0"
            End If
        End If
        ' Inserts the line, reloads the order items, clears the search results, then hides the
        ' bulk panel and resets the button text to PROCEED for the next item.
        Insert_Into_Product_Details()
        Load_Order_Items()
        Clear_Grid_Result()
        P_Bulk.Visible = False
        B_Proceed.Text = "PROCEED"
    End Sub
    ''' <summary>
    ''' The button text selects the mode. PROCEED sells either by gram or as bulk. VALIDATE checks a
    ''' scanned piece's weight against stock before selling it.
    ''' </summary>
    Private Sub B_Proceed_Click_(sender As Object, e As EventArgs) Handles B_Proceed.Click
        ' A weight is required only while the weight box is visible.
        If T_Weight.Text = "" And T_Weight.Visible = True Then
            Cls_Other_Functions.LocalizedMsgBox("Weight is mandatory", vbInformation, "")
        Else
            If B_Proceed.Text = "PROCEED" Then
                ' When per-gram labor is enabled, a selling price per gram is required and the
                ' piece-per-gram path is used. Otherwise the bulk path runs.
                If Frm_Main.Sales_Gold_Set_Labor_Per_Gram.Trim = "1" Or Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All = "1" Then
                    If T_SELLING_PRICE_PER_GRAM.Text = "" Then
                        Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")
                        Exit Sub
                    Else
                        ' Catches a bulk item whose weight box is hidden and empty, since the
                        ' visible case was already stopped above.
                        If T_Weight.Text = "" And Item_Type = "Bulk" Then
                            Cls_Other_Functions.LocalizedMsgBox("Selling Price Per Gram is mandatory!")
                            Exit Sub
                        End If
                    End If
                    Sell_Purchase_Order_Piece_Selling_Per_Gram()
                Else
                    Sell_Purchase_Order_Bulk()
                End If
            Else
                If B_Proceed.Text = "VALIDATE" Then
                    Dim k As Double
                    ' Compares against the first selected row of DG_Main. With no selected row,
                    ' SelectedRows(0) throws.
                    k = T_Weight.Text - DG_Main.Item("G_Weight_Gold", DG_Main.SelectedRows(0).Index).Value.ToString
                    ' Allows ±0.1 g: 10.05 against 10.00 sells directly, while 10.20 shows the
                    ' warning.
                    If k <= 0.1 And k >= -0.1 Then
                        Sell_Purchase_Order_Piece()
                    Else   '''' More Than + 0.1 Gr 
                        Cls_Other_Functions.LocalizedMsgBox("Item Being Sold has different Weight than the one in Stock")
                        ' Past the tolerance, only the Admin, CEO and CTO profiles, or an
                        ' Admin_Approval of "1", still complete the sale. Everyone else stops
                        ' here.
                        If Frm_Main.User_Profile = "Admin" Or Admin_Approval = "1" Or Frm_Main.User_Profile = "CEO" Or Frm_Main.User_Profile = "CTO" Then
                            Sell_Purchase_Order_Piece()
                        Else

                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub CB_Services_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Services.CheckedChanged
        RB_Check()
    End Sub
    Private Sub B_Credit_Order_Click(sender As Object, e As EventArgs) Handles B_Credit_Order.Click
        ' In report mode the invoice is only printed and the form closed, with nothing saved.
        If Receiver = "Report" Then
            B_Credit_Order.Visible = False
            Print_Invoice()
            Me.Close()
        ElseIf Receiver = "New Order" Or Receiver = "Open Existing" Then
            ' A row count of 1 is treated as an empty consignment.
            If DG_Details.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("You Can't Close and empty Consignment", vbInformation, "")
            Else
                Dim result = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Close Consignment Order #" & O_ID & " ?", 276, "Confirm !")
                If result = MsgBoxResult.Yes Then
                    B_Credit_Order.Visible = False
                    ' Both are set before Save_Invoice so that the save runs with the consignment
                    ' payment values.
                    Payment_Type = "Consignment"
                    Payment_Method = "  Consignment"

                    Save_Invoice()
                    Me.Close()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts a VAT-inclusive price to its pre-VAT value, rounded to two places: 120 at 20
    ''' percent gives 120/1.2 = 100. With VAT at 0 the text is copied unchanged. Text that is not
    ''' numeric throws and is swallowed, so T_New_Price keeps its last value.
    ''' </summary>
    Private Sub T_Price_TTC_TextChanged(sender As Object, e As EventArgs) Handles T_Price_TTC.TextChanged
        Try
            Check_Trigger = "1"
            If T_Price_TTC.Text <> "" And VAT_Percentage > 0 Then
                T_New_Price.Text = Math.Round(T_Price_TTC.Text / (1 + (0.01 * VAT_Percentage)), 2)

            Else
                If VAT_Percentage = 0 Then
                    T_New_Price.Text = T_Price_TTC.Text
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub DG_Menu_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Menu.CellContentClick
    End Sub

    ''' <summary>
    ''' Each grid scrolls in its own Try, so a failure on one grid, such as moving above its first
    ''' row, still lets the other one scroll.
    ''' </summary>
    Private Sub B_Scroll_Up_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Up.Click
        Try

            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
        Try

            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex - 1
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same as scrolling up, one row downward, with each grid guarded separately.
    ''' </summary>
    Private Sub B_Scroll_Down_Click(sender As Object, e As EventArgs) Handles BP_Scroll_Down.Click
        Try
            DG_Menu.FirstDisplayedScrollingRowIndex = DG_Menu.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
        Try

            DG_Main.FirstDisplayedScrollingRowIndex = DG_Main.FirstDisplayedScrollingRowIndex + 1
        Catch
        End Try
    End Sub
End Class
