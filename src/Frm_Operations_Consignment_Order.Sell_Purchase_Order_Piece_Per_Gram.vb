' Prices one consignment stock piece sold at a per-gram rate and adds it to the current order. The
' rate typed into T_SELLING_PRICE_PER_GRAM is combined with metal rates held on Frm_Main, chosen
' by Stock_Type, to get a labor part, a converted weight (Weight_995), unit, total and discounted
' prices, and a cost price. All inputs and results are form-level fields shared with the other
' parts of Frm_Operations_Consignment_Order, so Stock_Type, Gold_Weight, Loss, Margin_Profit,
' Stock_Id and the discount fields must be set before the call. It then reads the S_Id of the
' inventory row and splits the weight by metal. It ends by calling Insert_Into_Product_Details,
' Load_Order_Items and Clear_Grid_Result in that order.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Threading.Thread
Imports System.Drawing.Imaging
Imports System.Drawing.Image
Imports System.Web.UI.WebControls
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.Page
Imports System.Drawing.Printing
Imports System.DateTime
Imports SyriLix.Org.BouncyCastle.Asn1
Imports System.Globalization.CultureInfo
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports RestSharp


Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Numeric values are kept as strings and converted with CDbl at each use, so an empty or
    ''' non-numeric rate, weight or quantity throws an InvalidCastException here.
    ''' </summary>
    Public Sub Sell_Purchase_Order_Piece_Selling_Per_Gram()
        ' Reset first so that each Stock_Type branch adds to zero rather than to the previous
        ' item's weight.
        Weight_995 = "0"
        Price = T_SELLING_PRICE_PER_GRAM.Text
        ' Only bulk items take their weight from T_Weight; any other item uses whatever
        ' Gold_Weight already holds.
        If Item_Type = "Bulk" Then
            Gold_Weight = T_Weight.Text 'OK
        End If

        ' For each named karat the metal rate, the labor part and the converted weight are set
        ' together; for example a weight of 10 with a Stock_Type_18K_Value of 500 gives 10 * 500 /
        ' 995 ≈ 5.03.
        If Stock_Type = "18K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ' When either flag is "1", the entered rate is taken as labor only; otherwise labor is
            ' the entered rate minus the metal rate, so 60 entered against a rate of 45 gives 15.
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_18K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_18K_Value)) / 995
        ElseIf Stock_Type = "14K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_14K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_14K_Value)) / 995
        ElseIf Stock_Type = "9K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_9K
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_9K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_9K_Value)) / 995
        ElseIf Stock_Type = "21K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_21K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_21K_Value)) / 995
        ElseIf Stock_Type = "22K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_22K
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_22K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_22K_Value)) / 995
        ElseIf Stock_Type = "24K" Then
            Selling_Price_Gram = Frm_Main.Gold_Selling_24K
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Gold_Selling_24K), 2)
            End If
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CDbl(Frm_Main.Stock_Type_24K_Value)) / 995
        ElseIf Stock_Type = "Silver" Then
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Silver_925_Selling), 2)
            End If

            Selling_Price_Gram = Frm_Main.Silver_925_Selling
        ElseIf Stock_Type = "Platinum" Then
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Frm_Main.Platinum_Selling), 2)
            End If
            Selling_Price_Gram = Frm_Main.Platinum_Selling
        ElseIf Stock_Type.Contains("K") Then
            Dim S As String = Stock_Type.Replace("K", "")
            Selling_Price_Gram = CDbl(Frm_Main.Gold_Selling_18K) * CInt(S) / 18
            If Trim(Wholesaler) = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
                Calculated_Labor_Selling_Price = T_SELLING_PRICE_PER_GRAM.Text
            Else
                Calculated_Labor_Selling_Price = Math.Round(CDbl(T_SELLING_PRICE_PER_GRAM.Text) - CDbl(Selling_Price_Gram), 2)
            End If
            ' Weight 10 at 10K gives 10 * 10 / 23.88 ≈ 4.19.
            Weight_995 = CDbl(Weight_995) + (CDbl(Gold_Weight) * CInt(S)) / 23.88
        End If

        ' In this mode the entered rate is labor only, so the stock's own selling rate is added to
        ' get the full per-gram price.
        If Wholesaler = "1" Or Trim(Frm_Main.Sales_Gold_Set_Labor_Per_Gram_All) = "1" Then
            ' With labor 15 entered and a metal rate of 45, Price becomes 60; in the other mode
            ' Price stays the entered rate.
            Price = CDbl(T_SELLING_PRICE_PER_GRAM.Text) + CDbl(Selling_Price_Gram)
        End If
        ' Loss is a percentage added to the converted weight: 4.19 with Loss 5 becomes about 4.40.
        ' An empty Loss skips this step.
        If Loss <> "" Then
            Weight_995 = CDbl(Weight_995) + (CDbl(Weight_995) * CDbl(Loss) * 0.01)
        End If

        ' Rescales by the configured fund type, so 4.40 with a fund type of 999 becomes 4.40 * 995
        ' / 999 ≈ 4.38.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            Weight_995 = CDbl(Weight_995) * 995 / CDbl(Frm_Main.Main_Gold_Fund_Type)
        End If


        Dim Temp_Variable As String = Frm_Main.Main_Gold_Fund_Type

        ' The per-unit price is the rate times the weight raised by Loss, plus the fixed selling
        ' price: 60 * (10 + 0.5) + 20 = 650.
        Price = CDbl(Price) * (CDbl(Gold_Weight) + (CDbl(Gold_Weight) * If(Loss <> "", CDbl(Loss), 0) * 0.01)) + CDbl(Fixed_Selling_Price) 'ok
        ' The labor money ignores Loss but is multiplied by quantity: (15 * 10 + 20) * 2 = 340.
        Money_Selling_Price = ((CDbl(Calculated_Labor_Selling_Price) * CDbl(Gold_Weight)) + CDbl(Fixed_Selling_Price)) * CDbl(T_Qty.Text) 'ok

        ' "Multiplier" scales the price (650 * 1.1 = 715) and "Percentage" adds a percent (650 +
        ' 10% = 715). Any other setting leaves both values unchanged. The skip flag only affects
        ' Money_Selling_Price.
        If Frm_Main.Conf_Margin_Profit = "Multiplier" Then
            Price = CDbl(Price) * CDbl(Margin_Profit) 'ok
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = CDbl(Money_Selling_Price) * CDbl(Margin_Profit) 'ok
            End If
        ElseIf Frm_Main.Conf_Margin_Profit = "Percentage" Then
            Price = CDbl(Price) + (CDbl(Price) * 0.01 * CDbl(Margin_Profit)) 'ok
            If Frm_Main.Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then
                Money_Selling_Price = CDbl(Money_Selling_Price) + (CDbl(Money_Selling_Price) * 0.01 * CDbl(Margin_Profit)) 'ok
            End If
        End If

        ' Unit_Selling_Price keeps the per-unit value, while Total_Price covers the quantity.
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text) 'ok
        Unit_Selling_Price = Price 'ok

        ' The default discount applies in "DEFAULT DISC" mode, and a client discount that is
        ' neither empty nor "0" overrides it. If neither applies, Item_Discount keeps its earlier
        ' value.
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If
        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If

        ' An empty discount becomes "0" so the CDbl below does not throw.
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If

        ' The discount is a percent of the total: 1430 with 10 becomes 1287.
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01 * CDbl(Item_Discount))
        ' Column 32 of the selected grid row holds the fixed-cost flag. Any failure, such as
        ' having no selected row or a null cell, falls back to "0".
        Try
            Fixed_Cost_Price_Flag = DG_Main.Item(32, DG_Main.SelectedRows(0).Index).Value.ToString.Trim

        Catch ex As Exception
            Fixed_Cost_Price_Flag = "0"
        End Try

        ' Without a fixed cost, the cost per gram is the labor cost plus the current buying rate
        ' of the stock type, and that rate is kept in Buying_Price_Gram. Types that match no
        ' branch get 0 for both.
        If Fixed_Cost_Price_Flag = "0" Then 'Flag=0 means cost price not fixed
            If Stock_Type = "18K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_18K_Real) 'ok
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_14K_Real) 'ok
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Gold_Buying_9K_Real) 'ok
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
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Silver_925_Buying) 'ok
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + CDbl(Frm_Main.Platinum_Buying)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") Then
                Dim S As String = Stock_Type.Replace("K", "")
                ' Other karats are scaled from the 18K buying rate, as on the selling side: a rate
                ' of 36 at 10K gives 20.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(S)) / 18
                Buying_Price_Gram = (CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(S)) / 18
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        Else
            ' Column 37 of the same row is read. This branch is reached only when the flag read
            ' above succeeded, so a row is selected.
            Dim PercentageSelected As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Dim PercentageSelected_silver As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            Dim PercentageSelected_platinum As String = DG_Main.Item(37, DG_Main.SelectedRows(0).Index).Value.ToString.Trim
            If Stock_Type = "18K" Then 'Thousand Part
                ' The column 37 value is scaled by the stock type value: 60 * 32 * 500 / 1000000 =
                ' 0.96 added to the labor cost. Buying_Price_Gram still comes from the current
                ' rates.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_18K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_18K_Real
            ElseIf Stock_Type = "14K" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_14K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_14K_Real
            ElseIf Stock_Type = "9K" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_9K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_9K_Real
            ElseIf Stock_Type = "21K" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_21K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_21K_Real
            ElseIf Stock_Type = "22K" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_22K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_22K_Real
            ElseIf Stock_Type = "24K" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 32 * CDbl(Frm_Main.Stock_Type_24K_Value) / 1000000)
                Buying_Price_Gram = Frm_Main.Gold_Buying_24K_Real
            ElseIf Stock_Type = "Silver" Then 'Thousand Part
                ' Silver and Platinum use fixed constants in place of a Frm_Main stock type value.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected_silver) * 32 * 925 / 995000)
                Buying_Price_Gram = Frm_Main.Silver_925_Buying
            ElseIf Stock_Type = "Platinum" Then 'Thousand Part
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected_platinum) * 32 * 900 / 995000)
                Buying_Price_Gram = Frm_Main.Platinum_Buying
            ElseIf Stock_Type.Contains("K") Then 'other Part
                Dim S As String = Stock_Type.Replace("K", "")
                ' For other karats, 60 * 0.032 * 10 / 23.88 ≈ 0.80 is added to the labor cost.
                Cost_Price = CDbl(Gold_Labor_Cost_Price_Gram) + (CDbl(PercentageSelected) * 0.032 * CInt(S) / 23.88)
                Buying_Price_Gram = (CDbl(Frm_Main.Gold_Buying_18K_Real) * CInt(S)) / 18
            Else
                Cost_Price = "0"
                Buying_Price_Gram = "0"
            End If
        End If

        ' This keeps the per-gram labor cost before Cost_Price is turned into a total.
        Calculated_Labor_Cost_Price = Gold_Labor_Cost_Price_Gram
        ' Cost is per gram times the weight raised by Loss, plus the fixed cost, and it is not
        ' multiplied by quantity: 50 * 10.5 + 5 = 530.
        Cost_Price = CDbl(Cost_Price) * (CDbl(Gold_Weight) + (CDbl(Gold_Weight) * 0.01 * If(Loss <> "", CDbl(Loss), 0))) + CDbl(Fixed_Cost_Price)
        Cost_Extra = "0"


        ' Price and the discount inputs are unchanged since the earlier calculation, so this
        ' yields the same Total_Price and Final_Price.
        Total_Price = CDbl(Price) * CDbl(T_Qty.Text) 'ok
        If Frm_Main.Inventory_Discount_Type = "DEFAULT DISC" Then
            Item_Discount = Default_Discount
        End If
        If Client_Discount <> "" And Client_Discount <> "0" Then
            Item_Discount = Client_Discount
        End If
        If Item_Discount = "" Then
            Item_Discount = "0"
        End If
        Final_Price = CDbl(Total_Price) - (CDbl(Total_Price) * 0.01 * CDbl(Item_Discount))
        ' The stored record carries no stone weights for this kind of piece.
        Weight_Diamond_A = "0"
        Weight_Diamond_b = "0"
        Weight_OS = "0"
        ' The parameterized query finds the non-deleted inventory row for Stock_Id. con must be
        ' closed on entry because it is opened here.
        Sql = "Select S_Id from Inventory where ID=@ID and delete_flag='0'"
        cmd = New SqlClient.SqlCommand(Sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_Id)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim D111 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(D111)
        con.Close()
        DG_Temp.DataSource = D111
        ' The first cell of the bound grid gives S_ID; if no row matches, this access throws.
        S_ID = DG_Temp.Item(0, 0).Value.ToString
        ' Weight moves into the field for its metal, and Gold_Weight is zeroed for silver and
        ' platinum, so only one of the three fields is non-zero for the insert. Gold types keep
        ' Gold_Weight.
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

        ' The text is built from whichever weight is positive, for example "18K 10.46g" for 10.456
        ' grams. Each Try swallows a conversion failure, so a non-numeric weight adds nothing.
        Invoice_Text = ""
        Try
            If CDbl(Gold_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & CStr(Math.Round(CDbl(Gold_Weight), 2)) & "g"
            End If
        Catch ex As Exception

        End Try
        Try
            If CDbl(Silver_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & CStr(Math.Round(CDbl(Silver_Weight), 2)) & "g"
            End If
        Catch ex As Exception

        End Try
        Try
            If CDbl(Platinum_Weight) > 0 Then
                Invoice_Text += Stock_Type & " " & CStr(Math.Round(CDbl(Platinum_Weight), 2)) & "g"
            End If
        Catch ex As Exception

        End Try


        ' The insert reads the fields set above, so it must run before the order list is reloaded
        ' and the grid is cleared.
        Insert_Into_Product_Details()

        Load_Order_Items()

        Clear_Grid_Result()
    End Sub


End Class
