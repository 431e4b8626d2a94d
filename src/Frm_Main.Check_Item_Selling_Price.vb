' Looks up one stock item by barcode or external reference, fills the form with its details, and
' works out the selling and cost prices shown for it. The pricing rule depends on the inventory
' type. Production and PO items use either a stored fixed price or metal equivalents.
' Purchase-order pieces use per-gram karat rates plus labor and margin. Bulk items get a per-gram
' quote. Stone descriptions are then appended to the details box from one of three sources, and
' the secondary-currency boxes are filled. Every query shares the form-level sql, cmd, adp and
' con, opening and closing con around each fill, and the steps pass values through form-level
' fields rather than parameters.
Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Newtonsoft.Json
Imports RestSharp

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    Public Sub Check_Item_Selling_Price()
        ' dsResult is emptied first so the row count checked after the fill reflects only this
        ' lookup and not a previous item.
        dsResult.Clear()
        sql = "Select Top 10 Inventory_Type,G_Item_Type,ID,T_Total_Selling,Fixed_Selling_Price,
            Description,Warehouse,Image_DB,qty,Secondary_Currency_Flag,Default_Discount,Virtual_Cost_Price,
            T_Overall_Cost,T_Total_Cost,Fixed_Cost_Price, T_Overall_Cost,T_Equivalent_Gold_18K,
                T_Equivalent_Silver_952,T_Equivalent_Platinum,Barcode,External_Ref_Number,Skip_Weight_Calculations,G_Stock_Type,G_Weight_Gold   From Inventory  where delete_flag='0' 
                    "
        ' A barcode takes precedence over an external reference. If both boxes are empty, the user
        ' is told and nothing is queried.
        If Not T_S_REF_NUMBER.Text = "" Then
            sql += " And Barcode=@Barcode "
        ElseIf Not T_S_EXT_NUMBER.Text = "" Then
            sql += " And External_Ref_Number=@External_Ref_Number  "
        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Input!")
            Exit Sub
        End If
        ' With Top 10, duplicates of the same barcode or reference come back highest quantity
        ' first, and every later read takes the row at index RowCount.
        sql += " order by Qty Desc  "
        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added, but the query text references only the one chosen
        ' above.
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_S_EXT_NUMBER.Text)
        adp = New SqlDataAdapter(cmd)
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsResult)
        con.Close()
        If dsResult.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Stock Item doesn't Exist", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_S_REF_NUMBER.Text = "" Then
            ' The box the user left empty is filled from the found row, so both references show
            ' after a lookup by either one.
            T_S_REF_NUMBER.Text = dsResult.Rows(RowCount)("Barcode")
        End If
        ' The empty Catch covers an External_Ref_Number that cannot be turned into text, such as a
        ' database null, and leaves the box empty instead of stopping the lookup.
        Try
            If T_S_EXT_NUMBER.Text = "" Then
                T_S_EXT_NUMBER.Text = dsResult.Rows(RowCount)("External_Ref_Number")
            End If
        Catch
        End Try
        ' This is the first-row value of the flag. The non-fixed production branch rereads it from
        ' its own query.
        Dim Skip_Weight_Calcs = dsResult.Rows(RowCount)("Skip_Weight_Calculations").ToString.Trim()
        Inventory_Type = dsResult.Rows(RowCount)("Inventory_Type")
        Item_Type = dsResult.Rows(RowCount)("G_Item_Type")
        Inventory_ID = dsResult.Rows(RowCount)("ID")
        Total_Selling_Price = dsResult.Rows(RowCount)("T_Total_Selling").ToString
        Fixed_Selling_Price = dsResult.Rows(RowCount)("Fixed_Selling_Price").ToString
        Total_Cost_Price = dsResult.Rows(RowCount)("T_Total_Cost").ToString

        Default_Discount = dsResult.Rows(RowCount)("Default_Discount").ToString
        Virtual_Cost_Price = dsResult.Rows(RowCount)("Virtual_Cost_Price").ToString
        T_Description.Text = dsResult.Rows(RowCount)("Description")
        T_Warehouse.Text = dsResult.Rows(RowCount)("Warehouse")
        T_QTY.Text = dsResult.Rows(RowCount)("qty").ToString
        Stock_Secondary_Currency_Flag = dsResult.Rows(RowCount)("Secondary_Currency_Flag").ToString
        Dim Fixed_Cost_Flag = dsResult.Rows(RowCount)("Fixed_Cost_Price").ToString
        Overall_Cost = dsResult.Rows(RowCount)("T_Overall_Cost").ToString
        Equivalent_Gold_18K = dsResult.Rows(RowCount)("T_Equivalent_Gold_18K").ToString
        Equivalent_Silver_952 = dsResult.Rows(RowCount)("T_Equivalent_Silver_952").ToString
        Equivalent_Platinum = dsResult.Rows(RowCount)("T_Equivalent_Platinum").ToString
        Stock_ID = dsResult.Rows(RowCount)("ID").ToString
        Stock_Type = dsResult.Rows(RowCount)("G_Stock_Type")
        ' The gold weight is rounded to two decimals because it is shown in the details text, for
        ' example 12.345 becomes 12.35.
        Gold_Weight = Math.Round(dsResult.Rows(RowCount)("G_Weight_Gold"), 2)
        ' The picture is decoded only when images are stored in the database. It is copied into a
        ' new Bitmap so it stays valid after the stream and the temporary image are disposed. Null
        ' or unreadable bytes leave the gallery blank.
        If Images_Location = "DB" Then
            Try
                Dim mstream As New System.IO.MemoryStream((CType(dsResult.Rows(RowCount)("Image_DB"), Byte())))
                Using tmpImg As Image = System.Drawing.Image.FromStream(mstream)
                    PB_Gallery1.BackgroundImage = New Bitmap(tmpImg)
                End Using
                mstream.Dispose()
            Catch
                PB_Gallery1.BackgroundImage = Nothing
            End Try
        End If
        ' For production and PO items marked with a fixed selling price, the stored total selling
        ' price is shown as is, after currency conversion.
        If (Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Fixed_Selling_Price.Trim() = "1" Then

            T_DETAILS.Text = Stock_Type & " " & Gold_Weight & "(g)"
            ' Under "Multiply" a secondary-currency item is converted by multiplying by
            ' LBP_RATE_SELL, otherwise by dividing. For example, 100 at a rate of 4 becomes 400 or
            ' 25.
            If Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    Total_Selling_Price = Math.Round(Total_Selling_Price * LBP_RATE_SELL, 2)
                Else
                    Total_Selling_Price = Math.Round(Total_Selling_Price / LBP_RATE_SELL, 2)
                End If
            End If

            ' With a fixed cost, only the stored total cost is converted. Without one, the overall
            ' cost is converted and the cost is rebuilt from metal equivalents. For a
            ' non-secondary item, neither happens and the stored T_Total_Cost stays.
            If Stock_Secondary_Currency_Flag.Trim = "1" And Fixed_Cost_Flag = "1" Then
                If Currency_Control = "Multiply" Then
                    Total_Cost_Price = Math.Round(Total_Cost_Price * LBP_RATE_SELL, 2)
                Else
                    Total_Cost_Price = Math.Round(Total_Cost_Price / LBP_RATE_SELL, 2)
                End If
            ElseIf Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    Overall_Cost = Math.Round(Overall_Cost * LBP_RATE_SELL, 2)
                Else
                    Overall_Cost = Math.Round(Overall_Cost / LBP_RATE_SELL, 2)
                End If

                ' Cost is each metal equivalent times its current buying rate, plus the overall
                ' cost. For example, 5 g of 18K at 50 with no silver or platinum, plus overall
                ' cost 30, gives 280.
                Total_Cost_Price = (Equivalent_Gold_18K * Gold_Buying_18K_Real) + Equivalent_Silver_952 * Silver_925_Buying + Equivalent_Platinum * Platinum_Buying + Overall_Cost
            End If
            Cost_Price = Math.Round(CDbl(Total_Cost_Price), 2)

            T_Selling_Price.Text = Total_Selling_Price
        ElseIf (Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO") And Fixed_Selling_Price.Trim() <> "1" Then
            sql = "Select T_Equivalent_Gold_18K, T_Equivalent_Silver_952,T_Equivalent_Platinum,T_Profit_Percentage,
                    Fixed_Cost_Price,T_Overall_Cost,T_Overall_Selling,Skip_Weight_Calculations  From Inventory where ID=@ID   "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            ' The table is bound to DG_Temp, and cells are read as (column, row). Columns 0, 1 and
            ' 2 are the gold, silver and platinum equivalents in the order of the select list, so
            ' reordering the query changes the result.
            DG_Temp.DataSource = DT1

            Skip_Weight_Calcs = DG_Temp("Skip_Weight_Calculations", 0).Value.ToString.Trim()
            T_DETAILS.Text = Stock_Type & " " & Gold_Weight & "(g)"
            ' When weight calculations are skipped, the metal part of the price is zero and only
            ' T_Overall_Selling remains.
            If Skip_Weight_Calcs = "1" Then
                T_Selling_Price.Text = "0"
            Else
                ' The cell texts are converted to numbers at runtime. For example, a gold
                ' equivalent of 4 at 60 with no silver or platinum gives 240.
                T_Selling_Price.Text = DG_Temp(0, 0).Value.ToString * Gold_Selling_18K + DG_Temp(1, 0).Value.ToString * Silver_925_Selling + DG_Temp(2, 0).Value.ToString * Platinum_Selling
            End If
            Fixed_Cost_Flag = DG_Temp("Fixed_Cost_Price", 0).Value.ToString.Trim()
            Overall_Cost = DG_Temp("T_Overall_Cost", 0).Value.ToString
            Overall_Selling = DG_Temp("T_Overall_Selling", 0).Value.ToString

            ' The overall selling amount is added to the metal part. For example, 240 plus 100
            ' gives 340.
            T_Selling_Price.Text = CDbl(Overall_Selling) + CDbl(T_Selling_Price.Text)

            ' The margin is applied only when the skip setting is "0". Using the example above,
            ' "Multiplier" with 1.5 gives 510, and "Percentage" with 25 gives 340 + 85 = 425.
            If Skip_Sales_Margin_Profit_Money_Selling_Price = "0" Then

                If Conf_Margin_Profit = "Multiplier" Then
                    T_Selling_Price.Text *= DG_Temp("T_Profit_Percentage", 0).Value.ToString()
                ElseIf Conf_Margin_Profit = "Percentage" Then
                    T_Selling_Price.Text += (T_Selling_Price.Text * 0.01 * DG_Temp("T_Profit_Percentage", 0).Value.ToString())
                End If
            End If
            If Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    T_Selling_Price.Text = Math.Round(T_Selling_Price.Text * LBP_RATE_SELL, 2)
                Else
                    T_Selling_Price.Text = Math.Round(T_Selling_Price.Text / LBP_RATE_SELL, 2)
                End If

            End If
            ' The price is rounded to two decimals after the margin and the currency conversion,
            ' so the box never keeps a long fraction.
            T_Selling_Price.Text = Math.Round(CDbl(T_Selling_Price.Text), 2)
            ' This follows the same cost conversion as the fixed-price branch: the stored total
            ' cost if the cost is fixed, otherwise the overall cost.
            If Stock_Secondary_Currency_Flag.Trim = "1" And Fixed_Cost_Flag = "1" Then
                If Currency_Control = "Multiply" Then
                    Total_Cost_Price = Math.Round(Total_Cost_Price * LBP_RATE_SELL, 2)
                Else
                    Total_Cost_Price = Math.Round(Total_Cost_Price / LBP_RATE_SELL, 2)
                End If
            ElseIf Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    Overall_Cost = Math.Round(Overall_Cost * LBP_RATE_SELL, 2)
                Else
                    Overall_Cost = Math.Round(Overall_Cost / LBP_RATE_SELL, 2)
                End If
            End If

            ' With a fixed cost, Total_Cost_Price keeps the stored (possibly converted) value.
            ' Otherwise it is the overall cost alone when weights are skipped, or the metal
            ' equivalents at buying rates plus the overall cost.
            If Fixed_Cost_Flag <> "1" Then
                If Skip_Weight_Calcs = "1" Then
                    Total_Cost_Price = Overall_Cost
                Else
                    Total_Cost_Price = (Equivalent_Gold_18K * Gold_Buying_18K_Real) + Equivalent_Silver_952 * Silver_925_Buying + Equivalent_Platinum * Platinum_Buying + Overall_Cost
                End If

            End If

            Cost_Price = Math.Round(CDbl(Total_Cost_Price), 2)

        ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Piece" Then

            ' The column order matters because most values are read by index: 0 stock type, 1
            ' weight, 2 loss, 3 fixed labor selling, 4 per-gram labor selling, 5 margin.
            sql = "Select  G_Stock_Type, G_Weight_Gold, G_Loss, G_Labor_Selling_Fixed, 
                    G_Labor_Selling_Price, G_Margin_Profit,
                    Fixed_Cost_Price,G_Labor_Cost_Fixed, G_Labor_Cost_Price From Inventory where ID=@ID   "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
            Stock_Type = DG_Temp(0, 0).Value.ToString
            Gold_Labor_Selling_Price_Gram = DG_Temp(4, 0).Value.ToString
            Dim Gold_Labor_Selling_Price_Fixed = DG_Temp(3, 0).Value.ToString
            Gold_Labor_Cost_Price_Gram = DG_Temp("G_Labor_Cost_Price", 0).Value.ToString
            Gold_Labor_Cost_Price_Fixed = DG_Temp("G_Labor_Cost_Fixed", 0).Value.ToString

            ' A null or missing Fixed_Cost_Price is treated as "0", so the cost is then built from
            ' buying rates.
            Try
                Fixed_Cost_Flag = DT1.Rows(0)("Fixed_Cost_Price")
            Catch
                Fixed_Cost_Flag = "0"
            End Try

            Margin_Profit = DG_Temp(5, 0).Value.ToString
            Gold_Weight = DG_Temp(1, 0).Value.ToString
            ' The details text shows the weight before loss, and the pricing below uses the weight
            ' after loss.
            T_DETAILS.Text = Stock_Type & " " & Gold_Weight & "(g)"
            ' The loss is a percentage added to the weight. For example, 10 g with a loss of 5
            ' gives 10 + 10 × 0.01 × 5 = 10.5 g.
            Gold_Weight = Gold_Weight + (Gold_Weight * 0.01 * CDbl(DG_Temp(2, 0).Value.ToString()))
            ' Only the labor amounts are converted into the item's currency. The metal rates are
            ' used as they are.
            If Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    Gold_Labor_Selling_Price_Gram = Math.Round(Gold_Labor_Selling_Price_Gram * LBP_RATE_SELL, 2)
                    Gold_Labor_Selling_Price_Fixed = Math.Round(Gold_Labor_Selling_Price_Fixed * LBP_RATE_SELL, 2)
                Else
                    Gold_Labor_Selling_Price_Gram = Math.Round(Gold_Labor_Selling_Price_Gram / LBP_RATE_SELL, 2)
                    Gold_Labor_Selling_Price_Fixed = Math.Round(Gold_Labor_Selling_Price_Fixed / LBP_RATE_SELL, 2)
                End If
            End If
            ' The per-gram price is the labor per gram plus the metal selling rate for the karat.
            ' Selling_Price_Gram keeps the metal rate alone.
            If Stock_Type = "18K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_18K
                Selling_Price_Gram = Gold_Selling_18K
            ElseIf Stock_Type = "14K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_14K
                Selling_Price_Gram = Gold_Selling_14K
            ElseIf Stock_Type = "9K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_9K
                Selling_Price_Gram = Gold_Selling_9K
            ElseIf Stock_Type = "21K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_21K
                Selling_Price_Gram = Gold_Selling_21K
            ElseIf Stock_Type = "22K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_22K
                Selling_Price_Gram = Gold_Selling_22K
            ElseIf Stock_Type = "24K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_24K
                Selling_Price_Gram = Gold_Selling_24K
            ElseIf Stock_Type.Contains("K") Then
                Dim Stock_Type_Value = Stock_Type.Replace("K", "")
                Price = Gold_Labor_Selling_Price_Gram + (Gold_Selling_18K * CInt(Stock_Type_Value) / 18)
                Selling_Price_Gram = Gold_Selling_18K * CInt(Stock_Type_Value) / 18
            ElseIf Stock_Type = "Silver" Then
                Price = Gold_Labor_Selling_Price_Gram + Silver_925_Selling
            End If

            'Selling
            Price = Price * Gold_Weight
            ' For example, a per-gram price of 52 times 10.5 g is 546. With "Multiplier" 1.2 this
            ' gives 655.2, and adding a fixed labor of 20 gives 675.2. With "Percentage" 20 it
            ' gives 546 + 109.2 + 20 = 675.2.
            If Conf_Margin_Profit = "Multiplier" Then
                T_Selling_Price.Text = Price * Margin_Profit + Gold_Labor_Selling_Price_Fixed
            ElseIf Conf_Margin_Profit = "Percentage" Then
                T_Selling_Price.Text = Price + (Price * 0.01 * Margin_Profit) + Gold_Labor_Selling_Price_Fixed
            End If

            ' The "Standard" format shows two decimals with group separators, for example 675.2
            ' becomes "675.20".
            T_Selling_Price.Text = Format(T_Selling_Price.Text, "Standard")
            'Cost
            If Fixed_Cost_Flag.Trim = "0" Then


                ' When the cost is not fixed, the cost per gram is the labor cost per gram plus
                ' the real buying rate for the stock type. A stock type that is not recognized
                ' costs 0.
                If Stock_Type = "18K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_18K_Real
                    Buying_Price_Gram = Gold_Buying_18K_Real
                ElseIf Stock_Type = "14K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_14K_Real
                    Buying_Price_Gram = Gold_Buying_14K_Real
                ElseIf Stock_Type = "9K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_9K_Real
                    Buying_Price_Gram = Gold_Buying_9K_Real
                ElseIf Stock_Type = "21K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_21K_Real
                    Buying_Price_Gram = Gold_Buying_21K_Real
                ElseIf Stock_Type = "22K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_22K_Real
                    Buying_Price_Gram = Gold_Buying_22K_Real
                ElseIf Stock_Type = "24K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Gold_Buying_24K_Real
                    Buying_Price_Gram = Gold_Buying_24K_Real
                ElseIf Stock_Type = "Silver" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Silver_925_Buying
                    Buying_Price_Gram = Silver_925_Buying
                ElseIf Stock_Type = "Platinum" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + Platinum_Buying
                    Buying_Price_Gram = Platinum_Buying
                ElseIf Stock_Type.Contains("K") Then
                    Dim Stock_Type_Value = Stock_Type.Replace("K", "")
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Buying_18K_Real * CInt(Stock_Type_Value) / 18)
                    Buying_Price_Gram = (Gold_Buying_18K_Real * CInt(Stock_Type_Value) / 18)
                Else
                    Cost_Price = "0"
                    Buying_Price_Gram = "0"
                End If
            Else
                ' When the cost is fixed, the metal part per gram comes from the ounce price
                ' scaled by the karat's Stock_Type_*_Value, instead of the buying rates.
                ' Buying_Price_Gram still records the buying rate.
                If Stock_Type = "18K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_18K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_18K_Real
                ElseIf Stock_Type = "14K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_14K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_14K_Real
                ElseIf Stock_Type = "9K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_9K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_9K_Real
                ElseIf Stock_Type = "21K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_21K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_21K_Real
                ElseIf Stock_Type = "22K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_22K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_22K_Real
                ElseIf Stock_Type = "24K" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 32 * Stock_Type_24K_Value / 1000000)
                    Buying_Price_Gram = Gold_Buying_24K_Real
                ElseIf Stock_Type = "Silver" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Silver_Ounce * 32 * 925 / 995000)
                    Buying_Price_Gram = Silver_925_Buying
                ElseIf Stock_Type = "Platinum" Then
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Platinum_Ounce * 32 * 900 / 995000) + Gold_Labor_Cost_Price_Fixed
                    Buying_Price_Gram = Platinum_Buying
                ElseIf Stock_Type.Contains("K") Then
                    Dim Stock_Type_Value = Stock_Type.Replace("K", "")
                    ' Any other karat is scaled from Gold_Ounce by its number, and its buying rate
                    ' from the 18K rate.
                    Cost_Price = Gold_Labor_Cost_Price_Gram + (Gold_Ounce * 0.032 * CInt(Stock_Type_Value) / 23.88)
                    Buying_Price_Gram = Gold_Buying_18K_Real * CInt(Stock_Type_Value) / 18
                Else
                    Cost_Price = "0"
                    Buying_Price_Gram = "0"
                End If
            End If

            ' The per-gram cost is multiplied by the weight raised by Loss percent, and then the
            ' Fixed_Cost_Price value is added.
            Dim Gold_Weight_Loss_Per As String = Gold_Weight + (Gold_Weight * 0.01 * Loss)
            Cost_Price = Cost_Price * Gold_Weight_Loss_Per + Fixed_Cost_Price
            Cost_Price = Cost_Price


        ElseIf Inventory_Type = "Purchase Order" And Item_Type = "Bulk" Then


            ' Bulk items are quoted per gram, so the price below is never multiplied by a weight,
            ' and the shown weight is the stored one without loss.
            sql = "Select  G_Stock_Type, G_Weight_Gold, G_Loss, G_Labor_Selling_Fixed, G_Labor_Selling_Price, G_Margin_Profit From Inventory where ID=@ID   "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()

            DG_Temp.DataSource = DT1
            Stock_Type = DG_Temp(0, 0).Value.ToString
            Gold_Labor_Selling_Price_Gram = DG_Temp(4, 0).Value.ToString
            Dim Gold_Labor_Selling_Price_Fixed = DG_Temp(3, 0).Value.ToString
            Margin_Profit = DG_Temp(5, 0).Value.ToString


            ' As with pieces, only the labor amounts are converted into the item's currency.
            If Stock_Secondary_Currency_Flag.Trim = "1" Then
                If Currency_Control = "Multiply" Then
                    Gold_Labor_Selling_Price_Gram = Math.Round(Gold_Labor_Selling_Price_Gram * LBP_RATE_SELL, 2)
                    Gold_Labor_Selling_Price_Fixed = Math.Round(Gold_Labor_Selling_Price_Fixed * LBP_RATE_SELL, 2)
                Else
                    Gold_Labor_Selling_Price_Gram = Math.Round(Gold_Labor_Selling_Price_Gram / LBP_RATE_SELL, 2)
                    Gold_Labor_Selling_Price_Fixed = Math.Round(Gold_Labor_Selling_Price_Fixed / LBP_RATE_SELL, 2)
                End If
            End If
            T_DETAILS.Text = Stock_Type & " " & DG_Temp(1, 0).Value.ToString & "(g)"
            If Stock_Type = "18K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_18K
                Selling_Price_Gram = Gold_Selling_18K
            ElseIf Stock_Type = "14K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_14K
                Selling_Price_Gram = Gold_Selling_14K

            ElseIf Stock_Type = "9K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_9K
                Selling_Price_Gram = Gold_Selling_9K
            ElseIf Stock_Type = "21K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_21K
                Selling_Price_Gram = Gold_Selling_21K
            ElseIf Stock_Type = "22K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_22K
                Selling_Price_Gram = Gold_Selling_22K
            ElseIf Stock_Type = "24K" Then
                Price = Gold_Labor_Selling_Price_Gram + Gold_Selling_24K
                Selling_Price_Gram = Gold_Selling_24K
            ElseIf Stock_Type = "Silver" Then
                Price = Gold_Labor_Selling_Price_Gram + Silver_925_Selling
            ElseIf Stock_Type.Contains("K") Then
                Dim Stock_Type_Value = Stock_Type.Replace("K", "")
                Price = Gold_Labor_Selling_Price_Gram + (Gold_Selling_18K * CInt(Stock_Type_Value) / 18)
                Selling_Price_Gram = Gold_Selling_18K * CInt(Stock_Type_Value) / 18
            End If

            ' The margin is applied to the per-gram price, for example 52 with "Percentage" 10
            ' gives 57.2.
            If Conf_Margin_Profit = "Multiplier" Then
                T_Selling_Price.Text = Price * Margin_Profit
            ElseIf Conf_Margin_Profit = "Percentage" Then
                T_Selling_Price.Text = Price + (Price * 0.01 * Margin_Profit)
            End If
            T_Selling_Price.Text = Math.Round(CDbl(T_Selling_Price.Text), 2)
            ' The text becomes a quote such as "57.2/g". Further down, the secondary-currency step
            ' splits on "/" to recover the number.
            T_Selling_Price.Text = T_Selling_Price.Text + "/g"

            ' A fixed labor amount is shown as text after the per-gram quote, for example "57.2/g
            ' + FxdPrc:20", rather than added to it.
            If Not Gold_Labor_Selling_Price_Fixed = "0" Then
                T_Selling_Price.Text += " + FxdPrc:" & Gold_Labor_Selling_Price_Fixed
            End If
            ' The query above reads no cost, so the cost box shows 0, not the previous item's cost.
            Cost_Price = "0"
        End If

        ' Stone details are appended after pricing for every type. Diamond and Gold PO items use
        ' their own stone fields, and all other types use the linked production order.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            ' The three stone groups are stacked with union all, and a group appears only when its
            ' carat is set and not zero. The result columns take the names of the first select, so
            ' every row is read through Prefix1, MD_Carat, MD_Specs and MD_Stones_Qty.
            sql = "Select Prefix1,MD_Carat,MD_Specs, MD_Stones_Qty From Inventory Where ID = @ID and MD_Carat is not null and MD_Carat <> '0'
       union all Select Prefix2,OD_Carat,OD_Specs, OD_Stones_Qty From Inventory Where ID = @ID and OD_Carat is not null and OD_Carat <>'0'
  union all Select Prefix3,CS_Carat,CS_Specs, CS_Stones_Qty From Inventory Where ID = @ID  and CS_Carat is not null and CS_Carat <>'0'
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT2)
            con.Close()
            ' When the setting is "1", full appraisal-style lines come from
            ' Inventory_Stone_Details for the item's Inv_ST_MID instead of the union above.
            If DIAMOND_ITEMS_STONE_DETAILS_FLAG = "1" Then
                sql = " Select  Appraisal_Remarks,Appraisal_Details, Carat, Cut, Clarity, Color, Stones, Stone_Type,
                    Dimensions, Certificate_Number, Approximate_Weight,Certificate_Number
                    FROM     Inventory_Stone_Details 
                    Where  Inv_ST_MID in (Select Inv_ST_MID from Inventory where ID=@ID ) "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Inventory_ID)
                adp = New SqlDataAdapter(cmd)
                Dim DT3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT3)
                con.Close()
                Dim Appraisal_Details As String
                Dim Appraisal_Remarks As String
                Dim Main_Ex As String
                If DT3.Rows.Count > 0 Then

                    Appraisal_Details = DT3.Rows(0)("Appraisal_Details").ToString()
                    Appraisal_Remarks = DT3.Rows(0)("Appraisal_Remarks").ToString()
                    Main_Ex = ""
                    ' Each stone row becomes one sentence of name, type, cut, dimensions, weight,
                    ' colour, clarity and certificate, and empty parts are left out.
                    For I As Short = 0 To CShort(DT3.Rows.Count - 1)
                        Dim Name As String = DT3.Rows(I)("Stones")
                        Dim Cut_Info As String = DT3.Rows(I)("Cut")
                        Dim Dimensions_Info As String = DT3.Rows(I)("Dimensions")
                        Dim Carat_Info As String = DT3.Rows(I)("Carat")
                        Dim Color_Info As String = DT3.Rows(I)("Color")
                        Dim Clarity_Info As String = DT3.Rows(I)("Clarity")
                        Dim Approx_Weight As String = DT3.Rows(I)("Approximate_Weight")
                        Dim Stone_Type_Info As String = DT3.Rows(I)("Stone_Type")
                        Dim Certificate_Number_Info As String = DT3.Rows(I)("Certificate_Number")

                        ' The two forms differ only in the weight wording ("approximate" or
                        ' "known") and in spacing. Approximate rows end with a blank line, and the
                        ' others end with a single line break.
                        If Approx_Weight.Trim = "1" Then '  0 means they typed total weight in diamonds 
                            Main_Ex += Name & " " & Stone_Type_Info & "," & Cut_Info & " cut,"
                            If Not Dimensions_Info = "" Then
                                Main_Ex += Dimensions_Info
                            End If
                            If Not Carat_Info = "" And Not Carat_Info = "0" Then
                                Main_Ex += ", total approximate weight " & Carat_Info & "ct"
                            End If
                            If Not Color_Info = "" Then
                                Main_Ex += ", colour " & Color_Info
                            End If

                            If Not Clarity_Info = "" Then
                                Main_Ex += ", clarity " & Clarity_Info
                            End If
                            If Not Certificate_Number_Info = "" Then
                                Main_Ex += ", " & Certificate_Number_Info
                            End If

                            Main_Ex += vbCrLf & vbCrLf
                        Else
                            Main_Ex += Name & " " & Stone_Type_Info & "," & Cut_Info & " cut,"
                            If Not Dimensions_Info = "" Then
                                Main_Ex += Dimensions_Info
                            End If
                            If Not Carat_Info = "" And Not Carat_Info = "0" Then
                                Main_Ex += ", total known weight " & Carat_Info & "ct"
                            End If
                            If Not Color_Info = "" Then
                                Main_Ex += ", colour " & Color_Info
                            End If

                            If Not Clarity_Info = "" Then
                                Main_Ex += ", clarity " & Clarity_Info
                            End If
                            If Not Certificate_Number_Info = "" Then
                                Main_Ex += ", " & Certificate_Number_Info
                            End If

                            Main_Ex += vbCrLf
                        End If
                    Next
                    T_DETAILS.Text += vbCrLf & Main_Ex
                Else
                    Appraisal_Remarks = ""
                    Appraisal_Details = ""
                    Main_Ex = ""
                    ' With no stone detail rows, the details box is cleared, which also removes
                    ' the stock type and weight line set earlier.
                    T_DETAILS.Clear()
                End If
            Else
                Dim Main_Ex As String = ""
                Dim Name As String
                Dim Carat_Info As String
                Dim Approx_Weight As String
                Dim Stone_Type_Info As String
                If DT2.Rows.Count > 0 Then
                    For I As Short = 0 To CShort(DT2.Rows.Count - 1)
                        Name = DT2.Rows(I)("Prefix1")
                        Carat_Info = DT2.Rows(I)("MD_Carat")
                        Stone_Type_Info = DT2.Rows(I)("MD_Specs")
                        Approx_Weight = DT2.Rows(I)("MD_Stones_Qty")
                        ' The separators depend on the carat. For example, name "Diamonds", carat
                        ' "1.2", quantity "10" and specs "VS" give "Diamonds, 1.2(ct), 10 stns ,
                        ' VS".
                        If Name <> "" Then
                            Main_Ex += Name.Trim()
                        End If
                        If Not Carat_Info = "" And Not Carat_Info = "0" And Not Carat_Info = "0.00" Then
                            If Name <> "" Then
                                Main_Ex += ", "
                            End If
                            Main_Ex += Carat_Info & "(ct)"
                        End If
                        If Not Approx_Weight = "" And Not Approx_Weight = "0" Then
                            If Not Carat_Info = "" And Not Carat_Info = "0" And Not Carat_Info = "0.00" Then
                                Main_Ex += ", "
                            End If
                            Main_Ex += Approx_Weight & " stns "
                        End If
                        If Not Stone_Type_Info = "" Then
                            If Not Carat_Info = "" And Not Carat_Info = "0" And Not Carat_Info = "0.00" Then
                                Main_Ex += ", "
                            End If
                            Main_Ex += Stone_Type_Info
                        End If
                        Main_Ex += vbCrLf
                    Next

                    T_DETAILS.Text += vbCrLf & Main_Ex
                End If
            End If
        Else
            ' Stones are summed from the production order linked to this inventory row, one line
            ' per combination of cut, clarity, colour, type and size. Deleted rows and rows
            ' without a carat are skipped.
            sql = "Select  Sum(Carat) as [Carat],Cut,Clarity,Color, Stone_Type,Stone_Size,Sum(Stones_Qty) as [Stones_Qty] from Production_Details 
        where PO_ID in (Select Po.Ref_Number from Production_Order PO,
				 Inventory I where I.ID=@ID and I.Delete_Flag='0' and PO.ID=I.PO_ID ) and Delete_Flag='0' and carat is not null
                Group by Cut,Clarity,Color, Stone_Type,Stone_Size
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT3)
            con.Close()
            If DT3.Rows.Count > 0 Then
                Dim Main_Ex As String = ""
                For I As Short = 0 To CShort(DT3.Rows.Count - 1)
                    Dim Carat As String = DT3.Rows(I)("Carat")
                    Dim Cut As String = DT3.Rows(I)("Cut")
                    Dim Clarity As String = DT3.Rows(I)("Clarity")
                    Dim Color As String = DT3.Rows(I)("Color")
                    Dim Stone_Type As String = DT3.Rows(I)("Stone_Type")
                    Dim Stone_Size As String = DT3.Rows(I)("Stone_Size")
                    Dim Stones_Qty As String = DT3.Rows(I)("Stones_Qty")
                    ' Each line reads like "1.5(ct), Cut EX, Clarity VS1, Color G, Stone Type
                    ' Diamond, #Stns 12", and empty parts are left out.
                    If Not Carat = "" Then
                        Main_Ex = Main_Ex & Carat.Trim() & "(ct)"
                    End If

                    If Not Cut = "" Then
                        Main_Ex = Main_Ex & ", Cut " & Cut
                    End If
                    If Not Clarity = "" Then
                        Main_Ex = Main_Ex & ", Clarity " & Clarity
                    End If
                    If Not Color = "" Then
                        Main_Ex = Main_Ex & ", Color " & Color
                    End If
                    If Not Stone_Type = "" Then
                        Main_Ex = Main_Ex & ", Stone Type " & Stone_Type
                    End If
                    If Not Stones_Qty = "" Then
                        Main_Ex = Main_Ex & ", #Stns " & Stones_Qty
                    End If
                    Main_Ex += vbCrLf
                Next
                T_DETAILS.Text += vbCrLf & Main_Ex
            End If
        End If
        T_Check_Selling_Price.Focus()
        ' The cost box shows Cost_Price as set by the branch taken above. Bulk items always show
        ' 0.
        T_Cost_Price.Text = Cost_Price
        ' The data sheet button is shown only for Diamond and Gold PO items.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            B_PRINT_DATA_SHEET.Visible = True
        Else
            B_PRINT_DATA_SHEET.Visible = False
        End If
        If Secondary_Currency_Feature = "0" Then
            L_Cost_Price_Sec.Visible = False
            T_Cost_Price_Sec.Visible = False
            L_Selling_Price_Sec.Visible = False
            T_Selling_Price_Sec.Visible = False
        Else
            L_Selling_Price_Main.Text = "Selling Price " & Main_Currency_Label
            L_Cost_Price_Main.Text = "Cost Price " & Main_Currency_Label
            L_Selling_Price_Sec.Text = "Selling Price " & Secondary_Currency_Label
            L_Cost_Price_Sec.Text = "Cost Price " & Secondary_Currency_Label
            L_Selling_Price_Sec.Visible = True
            T_Selling_Price_Sec.Visible = True
            L_Cost_Price_Sec.Visible = True
            T_Cost_Price_Sec.Visible = True
            ' The secondary cost is hidden unless Gen_Show_Cost_Price is "ON", but it is still
            ' computed below.
            If Not Gen_Show_Cost_Price = "ON" Then
                L_Cost_Price_Sec.Visible = False
                T_Cost_Price_Sec.Visible = False
            End If
            ' The conversion runs opposite to the one used above. Under "Multiply" the secondary
            ' amount is main divided by LBP_RATE_SELL, for example 50 at a rate of 100 gives 0.5.
            ' Splitting on "/" turns a bulk quote such as "57.2/g" into 57.2.
            If Currency_Control = "Multiply" Then

                T_Cost_Price_Sec.Text = Math.Round(T_Cost_Price.Text / LBP_RATE_SELL, 2)
                T_Selling_Price_Sec.Text = Math.Round(T_Selling_Price.Text.Split("/"c)(0) / LBP_RATE_SELL, 2)
            Else

                T_Cost_Price_Sec.Text = Math.Round(T_Cost_Price.Text * LBP_RATE_SELL, 2)
                T_Selling_Price_Sec.Text = Math.Round(T_Selling_Price.Text.Split("/"c)(0) * LBP_RATE_SELL, 2)
            End If
        End If
    End Sub
End Class
