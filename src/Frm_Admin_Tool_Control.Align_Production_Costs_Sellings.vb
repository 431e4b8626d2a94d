' Realigns the stored costs and selling prices of production inventory items to a newly entered
' gold ounce price, after first logging each affected item's old values. The click handler runs
' three SQL statements in order through the class's sql, cmd and con members. The first is a log
' insert that reads the old Gold_Ounce. The second updates rows with Secondary_Currency_Flag '0'.
' The third updates rows with flag '1', whose gold change is first converted by
' Frm_Main.LBP_RATE_SELL. Every statement uses the same checkboxes, date pickers and warehouse
' box, and the margin checkbox, Frm_Main.Conf_Margin_Profit and the CB_Ceil selection decide how
' the selling fields grow, while the cost fields always take the plain gold change.
Imports System.Data.SqlClient

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form


    ''' <summary>
    ''' The log insert must run before either update, because both updates overwrite Gold_Ounce,
    ''' after which the old price and the difference can no longer be read back from Inventory.
    ''' </summary>
    Private Sub B_Allign_Production_Costs_Sellings_Click(sender As Object, e As EventArgs) Handles B_Allign_Production_Costs_Sellings.Click


        ' One timestamp serves as the log's Entry_Date and as Last_Modified in both updates, so
        ' every row touched by one run carries the same value.
        Dim E_Date = Date.Now
        Dim Gold_Ounce_Value As Decimal
        ' Only the parsed value feeds the log insert; the two updates below splice
        ' T_Gold_Ounce.Text into their SQL as typed.
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If

        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql += "SELECT ID, Barcode, @Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, "
        sql += "@T_Gold_Ounce - Gold_Ounce AS Ounce_Difference, "
        ' The logged amount is the gold change per T_Equivalent_Gold_18K unit with no rate
        ' conversion, margin or rounding, even for rows the secondary update converts. For
        ' example, a difference of 50 gives 50*32*750/995000 ≈ 1.206, and with
        ' T_Equivalent_Gold_18K of 10 the logged amount is about 12.06.
        sql += "((@T_Gold_Ounce - Gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K, @User, NULL "
        sql += "FROM Inventory "
        ' There is no Secondary_Currency_Flag condition here, so rows of both currency groups are
        ' logged by this one insert.
        sql += "WHERE Inventory_Type = 'Production' AND (Delete_Flag = '0') AND T_Equivalent_Gold_18K <> 0 "

        ' Unless non-fixed items are included, all three statements limit the work to rows with
        ' Fixed_Selling_Price '1', so the logged rows include every row the updates change.
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql += "AND (Fixed_Selling_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += "AND Warehouse=@Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", E_Date)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
        ' @Warehouse is added even when the box is empty; the statement text only references it
        ' when a warehouse was chosen.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)


        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", Me.DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", Me.DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If

        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' An empty Ceil_Value means no rounding; otherwise the selected item's text becomes the
        ' step in CEILING(value / step) * step inside each selling expression.
        Dim Ceil_Value = If(CB_Ceil.SelectedItem IsNot Nothing, CB_Ceil.SelectedItem.ToString(), String.Empty)

        ' For rows with Secondary_Currency_Flag '0' the gold change is used unconverted, and one
        ' of three selling formulas is built: the plain change, the change plus a percentage of
        ' it, or the change times a profit factor.
        If CB_Apply_Margin_Profit.Checked = False Then
            ' Gold_Ounce is assigned in the same UPDATE whose delta expressions read gold_Ounce,
            ' and those expressions still get the row's pre-update price, so the position of this
            ' assignment within SET does not change the results.
            sql = " Update Inventory Set Last_Modified =@Last_Modified," & vbCrLf &
                "            Gold_Ounce ='" & T_Gold_Ounce.Text & "', "

            ' Without rounding, retail and wholesale selling both gain exactly the same delta the
            ' cost fields gain below.
            If String.IsNullOrEmpty(Ceil_Value) Then
                sql += "      T_Total_Selling = T_Total_Selling + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
                "                      T_Total_Selling_WS =  T_Total_Selling_WS + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
                    "                "
            Else
                ' CEILING(x / step) * step rounds up to the next multiple of the step. For
                ' example, with T_Total_Selling 1000, a delta of 12.06 and a step of 5: 1012.06 /
                ' 5 = 202.41, ceiling 203, result 1015. A value already on a multiple stays where
                ' it is.
                sql += "    T_Total_Selling = CEILING((T_Total_Selling + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " & Ceil_Value & ") * " & Ceil_Value & "," & vbCrLf &
                "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " & Ceil_Value & ") * " & Ceil_Value & "," & vbCrLf &
                    "                    "
            End If

            ' Cost and cost-before-margin always take the bare delta, with no margin or rounding,
            ' whichever selling formula was chosen above.
            sql += "   T_Total_Cost = T_Total_Cost + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  ," & vbCrLf &
            "                        T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  " & vbCrLf &
            "     Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
            "           and  Secondary_Currency_Flag ='0' "

            If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                sql += "AND (Fixed_Selling_Price = '1') "
            End If

        ElseIf CB_Apply_Margin_Profit.Checked = True Then

            ' With a margin applied, the 'Percentage' setting treats T_Profit_Percentage and
            ' T_Profit_Percentage_WS as percent values; any other setting uses them as direct
            ' multipliers of the delta.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then

                sql = " Update Inventory Set Last_Modified =@Last_Modified," & vbCrLf &
                "            Gold_Ounce ='" & T_Gold_Ounce.Text & "',  "
                If String.IsNullOrEmpty(Ceil_Value) Then
                    ' The selling fields gain the delta plus that delta times the percentage over
                    ' 100. For example, a delta of 12.06 with T_Profit_Percentage 20 adds 12.06 +
                    ' 2.412 = 14.472 to T_Total_Selling; wholesale uses T_Profit_Percentage_WS the
                    ' same way.
                    sql += " T_Total_Selling = T_Total_Selling + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ," & vbCrLf &
             "             T_Total_Selling_WS =  T_Total_Selling_WS + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  , "
                Else
                    sql += "  T_Total_Selling = CEILING((T_Total_Selling + (((" & T_Gold_Ounce.Text & " - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & Ceil_Value & ") * " & Ceil_Value & "," & vbCrLf &
            "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((" & T_Gold_Ounce.Text & " - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & Ceil_Value & ") * " & Ceil_Value & "," & vbCrLf &
                        "                        "

                End If

                sql += " T_Total_Cost = T_Total_Cost + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  " & vbCrLf &
            "     Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
                        "           and  Secondary_Currency_Flag ='0'   "

                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If

            Else

                sql = " Update Inventory Set Last_Modified =@Last_Modified," & vbCrLf &
            "            Gold_Ounce ='" & T_Gold_Ounce.Text & "', "
                If String.IsNullOrEmpty(Ceil_Value) Then
                    ' Here the whole increase is the delta times the profit field, with no
                    ' separate delta term. For example, a delta of 12.06 with T_Profit_Percentage
                    ' 1.2 adds 14.472, and a profit field of 0 leaves the selling prices unchanged
                    ' while the costs still move.
                    sql += " T_Total_Selling = T_Total_Selling  + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ," & vbCrLf &
           "             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  , "
                Else
                    ' This branch reads CB_Ceil.SelectedItem directly; it is reached only when
                    ' Ceil_Value is not empty, which means an item is selected.
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
                "        T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf
                End If

                sql += " T_Total_Cost = T_Total_Cost + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Gold_Ounce.Text & " - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  " & vbCrLf &
            "     Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
            "          and  Secondary_Currency_Flag ='0'  "

                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If

            End If

        End If

        ' Date and warehouse filters are appended after whichever branch built sql, so they follow
        ' the Fixed_Selling_Price condition and apply to every variant.
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If

        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If

        ' All four parameters are supplied whatever the checkboxes say; the dates and warehouse
        ' only take effect when the text above references them.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", E_Date)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        ' Each statement opens and closes the connection on its own with no transaction, so the
        ' log insert is already committed when this runs; if this update fails, the log rows
        ' remain while the prices stay as they were.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        '*************************Secondary Rates**************
        If CB_Apply_Margin_Profit.Checked = False Then
            ' Rows with Secondary_Currency_Flag '1' get the same margin variants, but the gold
            ' change is first converted with Frm_Main.LBP_RATE_SELL, and here the cost fields are
            ' written in the same string as the selling fields.
            sql = " Update Inventory Set Last_Modified =@Last_Modified, "
            sql += "   Gold_Ounce ='" & T_Gold_Ounce.Text & "', "
            If String.IsNullOrEmpty(Ceil_Value) Then
                ' Under 'Multiply' the price difference is divided by the rate, otherwise
                ' multiplied. For example, a difference of 3000 with a rate of 1500 in Multiply
                ' mode becomes 2, giving 2*32*750/995000 ≈ 0.0482 per T_Equivalent_Gold_18K unit;
                ' a rate of zero makes the divide fail.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql += " T_Total_Selling = T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
            "            T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
           "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                "
                Else
                    sql += " T_Total_Selling = T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
                "            T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) " & vbCrLf &
            "            , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                "
                End If
            Else

                If Frm_Main.Currency_Control = "Multiply" Then
                    ' Rounding applies to the converted selling value, so the CB_Ceil step is a
                    ' multiple in this group's converted units; the costs are not rounded.
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
                "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
                "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)," & vbCrLf &
                        "             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)" & vbCrLf &
                "                "
                Else
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
                        "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
                        "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) ," & vbCrLf &
                        "             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) " & vbCrLf &
            "                "
                End If
            End If
            ' The WHERE clause is appended once after both rounding branches, and the
            ' Fixed_Selling_Price condition follows it just as in the first update.
            sql += "Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
            "             and  Secondary_Currency_Flag ='1' "

            If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                sql += "AND (Fixed_Selling_Price = '1') "
            End If

        Else

            ' Percentage margins here match the first update, applied to the converted delta
            ' instead of the plain one.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then

                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                sql += "  Gold_Ounce ='" & T_Gold_Ounce.Text & "', "

                If String.IsNullOrEmpty(Ceil_Value) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += " T_Total_Selling = T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ," & vbCrLf &
            "             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  ," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
            "             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                "
                    Else
                        sql += " T_Total_Selling = T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ," & vbCrLf &
             "             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  ," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
                    "                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                "
                    End If
                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
             "             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
             "             T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)" & vbCrLf &
            "            "

                    Else
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
             "             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
             "             T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)" & vbCrLf &
            "        " & vbCrLf &
            "                "

                    End If
                End If

                sql += "Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
            "             and  Secondary_Currency_Flag ='1'   "
                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If

            Else
                ' In this non-percentage branch the Gold_Ounce assignment sits inside each of the
                ' four strings below instead of before them, so every variant still sets the new
                ' price.
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                If String.IsNullOrEmpty(Ceil_Value) Then


                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' The converted delta is multiplied by T_Profit_Percentage (or
                        ' T_Profit_Percentage_WS for wholesale), while the costs get the converted
                        ' delta alone.
                        sql += "  Gold_Ounce ='" & T_Gold_Ounce.Text & "', T_Total_Selling = T_Total_Selling  + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ," & vbCrLf &
             "             T_Total_Selling_WS =  T_Total_Selling_WS + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  ," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "        " & vbCrLf &
            "                "

                    Else
                        sql += "  Gold_Ounce ='" & T_Gold_Ounce.Text & "', T_Total_Selling = T_Total_Selling  + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ," & vbCrLf &
             "             T_Total_Selling_WS =  T_Total_Selling_WS + (((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  ," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)," & vbCrLf &
            "            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)" & vbCrLf &
            "                "

                    End If

                Else

                    If Frm_Main.Currency_Control = "Multiply" Then

                        sql += "  Gold_Ounce = '" & T_Gold_Ounce.Text & "', " & vbCrLf &
            "            T_Total_Selling = CEILING((T_Total_Selling + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
            "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)," & vbCrLf &
                      "              T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)  " & vbCrLf &
            "                "

                    Else
                        sql += "  Gold_Ounce = '" & T_Gold_Ounce.Text & "', " & vbCrLf &
            "            T_Total_Selling = CEILING((T_Total_Selling + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
            "            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString & ") * " & CB_Ceil.SelectedItem.ToString & "," & vbCrLf &
            "            T_Total_Cost = T_Total_Cost + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)," & vbCrLf &
                     "                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Gold_Ounce.Text & " - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)" & vbCrLf &
            vbCrLf &
            "                "

                    End If

                End If

                sql += "Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0" & vbCrLf &
            "              and  Secondary_Currency_Flag ='1'  "

                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If

            End If
        End If

        ' The same date and warehouse filters as the first update keep both currency groups
        ' limited to one selection.
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If

        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", E_Date)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        ' A failure here leaves the log rows and the first-group update committed; running again
        ' with the same price adds another set of log rows but moves already-updated rows by zero.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' The message appears only after all three statements finish; an exception in any of them
        ' ends the handler before this line.
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")

    End Sub

End Class
