' Re-prices active production inventory items to a new gold ounce value taken from the form, using
' the same filters and the same timestamp for three SQL statements run in a fixed order on the
' shared connection. First it writes a log row for each matching item, holding its old values, the
' ounce difference and the cost adjustment. Then it adds that adjustment to the cost columns of
' items with Secondary_Currency_Flag '0'. Last, it does the same for flag '1' items after
' converting the difference by the sell rate.
Imports System.Data.SqlClient
Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private Sub B_Allign_Production_Costs_Click(sender As Object, e As EventArgs) Handles B_Allign_Production_Costs.Click


        'FIXED PRICE PRODUCTION ITEMS 
        Dim d = Date.Now ' I decided to save $datetime in a var to be safe and make sure it's the same date in all queries
        Dim Gold_Ounce_Value As Decimal
        ' If the text is not a valid decimal, the handler stops before any SQL runs, so nothing is
        ' logged or changed.
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If
        ' The log insert must run first because it reads each row's current Gold_Ounce, and the
        ' later updates overwrite it with the new value, which would make the difference zero. It
        ' covers both Secondary_Currency_Flag groups and stores the unconverted adjustment.
        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql += "SELECT ID, Barcode, @Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, " ' +Ounce_Difference, +Ounce_Difference*T_Equivalent_Gold_18K
        sql += "@T_Gold_Ounce - Gold_Ounce AS Ounce_Difference, " ' +Ounce_Difference, +Ounce_Difference*T_Equivalent_Gold_18K
        ' Example: a new ounce of 2100, a stored ounce of 2000 and a T_Equivalent_Gold_18K of 10
        ' give 100*32*750/995000 ≈ 2.412, times 10 ≈ 24.12. Rows with a zero equivalent are
        ' filtered out, since they would get no change.
        sql += "((@T_Gold_Ounce - Gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K, @User,NULL " ' +Ounce_Difference*1 Gram of 18K Gold Price Per Ounce
        sql += "FROM Inventory "
        sql += "WHERE Inventory_Type = 'Production' AND (Delete_Flag = '0') AND T_Equivalent_Gold_18K <> 0 "
        ' Checking the box drops this filter, so non-fixed-cost items are included too.
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql += "AND (Fixed_Cost_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If
        ' An empty warehouse box means items from all warehouses match.
        If CB_Warehouse.Text <> "" Then
            sql += "AND Warehouse = @Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", d)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            ' Moving the To date forward one day and back one second makes BETWEEN include items
            ' entered at any time on the To date, up to 23:59:59.
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        ' There is no Catch, so a failure propagates. Steps already run stay in the database,
        ' because each statement opens and closes con on its own.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Rows in the primary currency get the same adjustment as was logged, added to both cost
        ' columns. T_Total_Selling is left unchanged.
        sql = " Update Inventory Set Last_Modified = @Last_Modified,
            Gold_Ounce = @T_Gold_Ounce,
 
            T_Total_Cost = T_Total_Cost + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K),  
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)
Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
            and  Secondary_Currency_Flag ='0' "
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql += "AND (Fixed_Cost_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Modified", d)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        sql = " Update Inventory Set Last_Modified = @Last_Modified, "
        sql += "   Gold_Ounce = @T_Gold_Ounce, "

        ' For secondary-currency rows the difference is converted by the sell rate: divided in
        ' "Multiply" mode and multiplied otherwise. For example, a difference of 100 with a rate
        ' of 2 becomes 50 or 200 before the same factor is applied.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql += " T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)/ @LBP_Rate_Sell)*32*750/995000)*T_Equivalent_Gold_18K),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)/ @LBP_Rate_Sell)*32*750/995000)*T_Equivalent_Gold_18K)
                "
        Else
            sql += "T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)* @LBP_Rate_Sell)*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)* @LBP_Rate_Sell)*32*750/995000)*T_Equivalent_Gold_18K)
            "
        End If
        sql += "Where Inventory_Type = 'Production' AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
            and  Secondary_Currency_Flag ='1' "
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql += "AND (Fixed_Cost_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Modified", d)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        ' In "Multiply" mode a rate of zero makes the division fail at the server, after the log
        ' and the first update have already been written.
        cmd.Parameters.AddWithValue("@LBP_Rate_Sell", Convert.ToDecimal(Frm_Main.LBP_RATE_SELL))
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        Try
            con.Open()
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try


        ' Reached only if all three statements finish without an exception.
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")

    End Sub
End Class
