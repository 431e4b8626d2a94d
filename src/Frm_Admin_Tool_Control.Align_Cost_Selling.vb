' Reprices gold-bearing stock after a new gold ounce price is entered, turning each row's change
' in ounce price into an amount scaled by its T_Equivalent_Gold_18K. The click handler builds
' three SQL statements in turn in the shared sql and cmd members and runs them on the shared con.
' Form controls choose which rows are touched: fixed-price items only, an entry date range and a
' warehouse. Other controls choose whether selling prices also take the profit margin and whether
' they are rounded up to a step. Rows flagged as secondary currency have the ounce difference
' divided or multiplied by Frm_Main.LBP_RATE_SELL before the same formula is applied.
Imports System.Data.SqlClient

Partial Public Class Frm_Admin_Tool_Control
    Inherits Form

    ''' <summary>
    ''' Logs the affected stock, then updates it in two passes: rows with Secondary_Currency_Flag
    ''' '0', then rows with '1'. The log and both passes share one transaction, so if any of them
    ''' fails, none of them stays applied.
    ''' </summary>
    Private Sub B_Allign_Cost_Selling_Click(sender As Object, e As EventArgs) Handles B_Allign_Cost_Selling.Click

        ' Read once, so the log's Entry_Date and every updated row's Last_Modified carry the same
        ' timestamp.
        Dim dtToday As Date = Date.Now
        Dim Gold_Ounce_Value As Decimal
        ' Any text that parses as a decimal in the current culture is accepted, including zero or
        ' a negative value. Anything else shows a message and returns before the connection is
        ' opened, so nothing is logged or changed.
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If
        ' The INSERT has no column list, so this SELECT must produce the log table's columns in
        ' its own order and count, ending with the user and a NULL. Gold_Ounce, T_Total_Cost and
        ' T_Total_Selling are read before any update runs, so the log keeps the old values.
        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql = sql & "SELECT ID, Barcode, @Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, "
        sql = sql & "@T_Gold_Ounce - Gold_Ounce AS Ounce_Difference, "
        ' Per-row change: ounce difference × 32 × 750 / 995000 × T_Equivalent_Gold_18K. Example:
        ' new 2000, stored 1900 and equivalent 10 give 100 × 32 × 750 = 2,400,000, then / 995000 ≈
        ' 2.412, then × 10 ≈ 24.12. The log records this main-currency amount without the rate
        ' used for secondary-currency rows and without any margin.
        sql = sql & "((@T_Gold_Ounce - Gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K, @User,NULL "
        sql = sql & "FROM Inventory "
        ' Each UPDATE repeats these conditions, but this SELECT has no Secondary_Currency_Flag
        ' test, so the log lists the rows of both passes together. Rows with a zero equivalent are
        ' left out because their change would be zero.
        sql = sql & "WHERE (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') AND T_Equivalent_Gold_18K <> 0 "
        ' When unchecked, only items with Fixed_Selling_Price '1' are included; every UPDATE below
        ' appends the same test.
        If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
            sql = sql & "AND (Fixed_Selling_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql = sql & "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql & "AND Warehouse=@Warehouse "
        End If
        ' sql, cmd and con are not declared in this method; all three statements reuse them in
        ' turn.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", dtToday)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            ' Moves the end of the range to one second before midnight after the chosen To day, so
            ' entries made at any time on that day fall inside BETWEEN. DTP_From is cut back to
            ' midnight of its day.
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        ' Declared before Try so the Catch can tell whether a transaction was begun. If con.Open
        ' fails, it stays Nothing and no rollback is attempted.
        Dim tran As SqlTransaction = Nothing
        Try
        con.Open()
        tran = con.BeginTransaction()
        cmd.Transaction = tran
        ' The log runs first, inside the transaction, so it captures the stored ounce price before
        ' the updates overwrite it.
        cmd.ExecuteNonQuery()

        ' Empty when no round-up step is selected. Branches that read CB_Ceil.SelectedItem
        ' directly run only when this is non-empty, so SelectedItem is not Nothing there. The step
        ' goes into the SQL as text, not as a parameter.
        Dim sCeiledval = If(CB_Ceil.SelectedItem IsNot Nothing, CB_Ceil.SelectedItem.ToString(), String.Empty)

        ' First pass: rows with Secondary_Currency_Flag '0', where the ounce difference is used as
        ' it is. Cost columns always get the plain change; only the selling columns depend on the
        ' margin and rounding options.
        If CB_Apply_Margin_Profit.Checked = False Then
            ' Gold_Ounce is set in the same SET clause that reads gold_Ounce. SQL Server evaluates
            ' every right-hand side against the row's values before the update, so the change is
            ' computed from the old ounce price. After the update a row's Gold_Ounce equals the
            ' new price, so running again with the same value adds nothing.
            sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce, "
            If String.IsNullOrEmpty(sCeiledval) Then
                sql += "      T_Total_Selling = T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) ,
                      T_Total_Selling_WS =  T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) ,
                "
            Else
                ' Rounds the new selling prices up to a multiple of the step. With step 5 and a
                ' new price of 128.94: 128.94 / 5 = 25.79, CEILING gives 26, and 26 × 5 = 130.
                ' Cost columns are not rounded.
                sql += "    T_Total_Selling = CEILING((T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " + sCeiledval + ") * " + sCeiledval + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " + sCeiledval + ") * " + sCeiledval + ",
                    "
            End If
            sql += "   T_Total_Cost = T_Total_Cost + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  ,
                        T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
           and  Secondary_Currency_Flag ='0' "
            If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                sql = sql + "AND (Fixed_Selling_Price = '1') "
            End If

        Else
            ' Percentage mode adds the change plus that change × T_Profit_Percentage / 100; the
            ' _WS column uses T_Profit_Percentage_WS. Example: a change of 24.12 with 20 gives
            ' 24.12 + 4.824 = 28.944.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce,  "
                If String.IsNullOrEmpty(sCeiledval) Then
                    sql += " T_Total_Selling = T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  , "
                Else
                    sql += "  T_Total_Selling = CEILING((T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " + sCeiledval + ") * " + sCeiledval + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " + sCeiledval + ") * " + sCeiledval + ",
                        "
                End If
                ' Cost gets only the plain change in every margin mode, so applying the margin
                ' widens the gap between selling price and cost.
                sql += " T_Total_Cost = T_Total_Cost + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
           and  Secondary_Currency_Flag ='0'   "
                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql = sql + "AND (Fixed_Selling_Price = '1') "
                End If
            Else

                ' Any other Conf_Margin_Profit value multiplies the change by T_Profit_Percentage
                ' as stored, without dividing by 100 and without adding the plain change. A stored
                ' 1.2 turns 24.12 into 28.944, while a stored 20 would add 482.4.
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce, "
                If String.IsNullOrEmpty(sCeiledval) Then
                    sql += " T_Total_Selling = T_Total_Selling  + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  , "
                Else
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
        T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
"
                End If
                sql += " T_Total_Cost = T_Total_Cost + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
          and  Secondary_Currency_Flag ='0'  "
                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql = sql + "AND (Fixed_Selling_Price = '1') "
                End If

            End If
        End If
        ' The date and warehouse filters go after the optional fixed-price test. Each pass builds
        ' them the same way as the log insert, so all three statements cover the same date range
        ' and warehouse.
        If CB_ALL_DATES.Checked = False Then
            sql = sql + "  and entry_date between @FromDate and @ToDate "
        End If

        ' An empty warehouse means every warehouse. The log insert above uses the same warehouse
        ' filter, so it lists the same rows.
        If CB_Warehouse.Text <> "" Then
            sql = sql + " and Warehouse=@Warehouse "
        End If

        ' A new command replaces the log command, so the parameters must be added again.
        cmd = New SqlCommand(sql, con)
        ' Sent as a Date, like @Entry_Date in the log.
        cmd.Parameters.AddWithValue("@Last_Modified", dtToday)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        ' A command run on a connection with a pending local transaction must be enlisted in it,
        ' or ExecuteNonQuery throws.
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()

        ' Second pass: rows with Secondary_Currency_Flag '1'. The ounce difference is first
        ' divided by Frm_Main.LBP_RATE_SELL when Currency_Control is "Multiply" and multiplied by
        ' it otherwise. It then goes through the same formula and margin options as in the first
        ' pass.
        If CB_Apply_Margin_Profit.Checked = False Then
            sql = " Update Inventory Set Last_Modified =@Last_Modified, "
            sql += "   Gold_Ounce =@T_Gold_Ounce, "
            If String.IsNullOrEmpty(sCeiledval) Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    ' Example with division: a difference of 100 and a rate of 1.5 give 66.667,
                    ' then × 32 × 750 / 995000 ≈ 1.608, then × an equivalent of 10 ≈ 16.08. The
                    ' rate is concatenated into the SQL text, so it takes its value at the time of
                    ' the click and its string form must be a number SQL Server can parse.
                    sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
                Else
                    sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) 
            , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
                End If
            Else
                ' Rounding wraps the old selling price plus the converted change, as in the first
                ' pass; cost stays unrounded.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K),
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)
                "
                Else
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) ,
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) 
                "
                End If
            End If

            ' The SET lists above end without a trailing comma, so the WHERE can follow directly;
            ' a new SET column must keep that layout.
            sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
             and  Secondary_Currency_Flag ='1' "
            If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                sql = sql + "AND (Fixed_Selling_Price = '1') "
            End If
        Else
            ' The margin mode for this pass comes from Conf_Margin_Profit, as in the first pass.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                sql += "  Gold_Ounce =@T_Gold_Ounce, "
                If String.IsNullOrEmpty(sCeiledval) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' Percentage margin on the converted change: with a converted change of
                        ' 16.08 and 20, selling rises by 16.08 + 3.216 = 19.296.
                        sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
                    Else
                        sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))  ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
                    End If
                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
             T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)
            "
                    Else
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
             T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)
        
                "
                    End If
                End If
                sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
             and  Secondary_Currency_Flag ='1'   "
                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql = sql + "AND (Fixed_Selling_Price = '1') "
                End If
            Else

                ' In this mode Gold_Ounce is not in the shared prefix. It is repeated inside each
                ' of the four SET strings below, so any new branch must set it too, or its rows
                ' would keep their old ounce price.
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                If String.IsNullOrEmpty(sCeiledval) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += "  Gold_Ounce =@T_Gold_Ounce, T_Total_Selling = T_Total_Selling  + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
        
                "
                    Else
                        sql += "  Gold_Ounce =@T_Gold_Ounce, T_Total_Selling = T_Total_Selling  + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  ,
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K)
                "
                    End If
                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += "  Gold_Ounce = @T_Gold_Ounce, 
            T_Total_Selling = CEILING((T_Total_Selling + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K),
              T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)  
                "
                    Else
                        sql += "  Gold_Ounce = @T_Gold_Ounce, 
            T_Total_Selling = CEILING((T_Total_Selling + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " + CB_Ceil.SelectedItem.ToString() + ") * " + CB_Ceil.SelectedItem.ToString() + ",
            T_Total_Cost = T_Total_Cost + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)

                "
                    End If
                End If
                sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
              and  Secondary_Currency_Flag ='1'  "

                If CB_Include_Non_Fixed_Cost_Items.Checked = False Then
                    sql = sql + "AND (Fixed_Selling_Price = '1') "
                End If
            End If

        End If
        ' Appended after the pass-specific WHERE, the same way as in the first pass.
        If CB_ALL_DATES.Checked = False Then
            sql = sql + "  and entry_date between @FromDate and @ToDate "
        End If

        If CB_Warehouse.Text <> "" Then
            sql = sql + " and Warehouse=@Warehouse "
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Modified", dtToday)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        If CB_Warehouse.Text <> "" Then
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        cmd.Transaction = tran
        ' Third statement. The row counts returned by the three commands are not read.
        cmd.ExecuteNonQuery()
        ' Commits only after the log and both passes have succeeded.
        tran.Commit()
        Catch
            ' Rolls back the log and any pass that has already run, then rethrows. The success
            ' message below is skipped, and the caller sees the original exception.
            If tran IsNot Nothing Then tran.Rollback()
            Throw
        Finally
            ' Runs on both the success and the failure path. The connection is opened in this
            ' method, so it must be closed here for the next click to be able to open it again.
            con.Close()
        End Try

        ' Reached only after the transaction has committed.
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")
    End Sub

End Class
