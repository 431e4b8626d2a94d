' Rebases the silver-linked totals of inventory rows on a newly entered silver ounce price. The
' click handler runs three SQL statements in a fixed order on the shared form connection. First it
' inserts a log row per affected item, capturing the old totals and the old Silver_Ounce. Then it
' updates rows with Secondary_Currency_Flag '0'. Last it updates rows with flag '1', converting
' the difference through Frm_Main.LBP_RATE_SELL. All three statements share the same type, stock,
' fixed-price, date and warehouse filters, which are read from the form's controls.
Imports System.Data.SqlClient
Partial Public Class Frm_Admin_Tool_Control
    Inherits Form


    ''' <summary>
    ''' Handles the align button. No transaction wraps the three statements, so if a later statement
    ''' throws, the earlier ones stay applied and the success message is not shown.
    ''' </summary>
    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles B_Align_Silver_Cost_Selling.Click
        ' One timestamp is used as the log entry date and as Last_Modified in both updates, so the
        ' log rows and the updated rows carry the same instant.
        Dim date_now As Date = Date.Now
        Dim Silver_Ounce_Value As Decimal
        ' Decimal.TryParse uses the current culture. Text that fails to parse stops the handler
        ' before anything is written. The updates below embed T_Silver_Ounce.Text itself, while
        ' the log uses the parsed value.
        If Not Decimal.TryParse(T_Silver_Ounce.Text, Silver_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If
        ' The INSERT has no column list, so the SELECT list must match the column order of
        ' Inventory_Bulk_Price_Update_Log. It runs before either update, so it reads the old
        ' Silver_Ounce and totals.
        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql &= "SELECT ID, Barcode, @Entry_Date, NULL, T_Total_Cost, T_Total_Selling, G_Weight_Gold as T_Equivalent_Gold_18K, "
        ' The ounce difference is the new price minus the stored price. For example, 25 entered
        ' against a stored 23 gives 2. A negative result lowers the totals.
        sql &= "@T_Silver_Ounce - Silver_Ounce AS Ounce_Difference, "
        ' The logged adjustment is difference / 31.1 * G_Weight_Gold. With a difference of 2 and a
        ' weight of 62.2, this gives 2 / 31.1 * 62.2 = 4. This is the same base term the updates
        ' add to the totals.
        sql &= "((@T_Silver_Ounce - Silver_Ounce) / 31.1 ) * G_Weight_Gold, @User, Silver_Ounce "
        sql &= "FROM Inventory "
        ' The log filter has no Secondary_Currency_Flag condition, so a single insert covers the
        ' rows changed by both update passes. Rows with G_Weight_Gold 0 are excluded, because
        ' their adjustment would be zero.
        sql &= "WHERE (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'"

        ' With the box unchecked, only rows flagged Fixed_Selling_Price '1' are included. The same
        ' rule is appended to each later statement, so the log and the updates cover the same
        ' rows.
        If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
            sql &= "AND (Fixed_Selling_Price = '1') "
        End If
        ' When the box is checked, entry_date is not filtered at all. The date parameters are then
        ' added only for this first command.
        If Not CB_ALL_DATES.Checked() Then
            sql &= "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If
        ' An empty warehouse text includes every warehouse. @Warehouse is bound even when the
        ' clause is absent, and it is then unused.
        If CB_Warehouse.Text <> "" Then
            sql &= "AND Warehouse=@Warehouse "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", date_now)
        cmd.Parameters.AddWithValue("@T_Silver_Ounce", Silver_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        If Not CB_ALL_DATES.Checked() Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            ' Adding one day and taking away one second gives 23:59:59 of the To date, so BETWEEN
            ' includes the whole last day. For example, 5 March becomes 5 March 23:59:59.
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        ' Each of the three commands opens and closes the connection on its own. Finally makes
        ' sure the connection is closed even when ExecuteNonQuery throws.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' An empty Ceil_Value means no rounding. Every branch that reads CB_Ceil.SelectedItem
        ' directly is reached only when it is not empty, so SelectedItem is not Nothing there.
        Dim Ceil_Value As String = If(CB_Ceil.SelectedItem IsNot Nothing, CB_Ceil.SelectedItem.ToString(), String.Empty)
        ' The first update pass handles rows with Secondary_Currency_Flag '0'. Here the ounce
        ' difference is applied without any currency conversion.
        If CB_Apply_Margin_Profit.Checked = False Then
            ' SQL Server evaluates every SET expression against the row's values from before the
            ' update. So setting Silver_Ounce in the same statement still lets the other columns
            ' use the old price in their difference.
            sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Silver_Ounce ='" & T_Silver_Ounce.Text & "', "
            ' Without margin, each selling column gains exactly the base term. With a difference
            ' of 2 and a weight of 62.2, both columns rise by 4.
            If String.IsNullOrEmpty(Ceil_Value) Then


                sql &= "      T_Total_Selling = T_Total_Selling + (((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ 31.1 )*G_Weight_Gold) ,
                      T_Total_Selling_WS =  T_Total_Selling_WS + (((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ 31.1 )*G_Weight_Gold) ,
                "
            Else
                ' With a rounding step, each selling column is rounded up to the next multiple of
                ' it. For example, with step 5, 103 + 4 = 107 becomes CEILING(21.4) * 5 = 110,
                ' while 101 + 4 = 105 stays 105.
                sql &= "    T_Total_Selling = CEILING((T_Total_Selling + (((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ 31.1 )*G_Weight_Gold)) / " & Ceil_Value & ") * " & Ceil_Value & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1)*G_Weight_Gold)) / " & Ceil_Value & ") * " & Ceil_Value & ",
                    "
            End If

            ' Both cost columns always gain the plain base term, with no margin and no rounding.
            ' Only the selling columns carry the margin and the ceiling.
            sql &= "   T_Total_Cost = T_Total_Cost + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1)*G_Weight_Gold)  ,
                        T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Silver_Ounce.Text & " - silver_Ounce)/ 31.1 )*G_Weight_Gold)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
           and  Secondary_Currency_Flag ='0' "

            ' The WHERE clause was already closed inside the string above, so this and the later
            ' date and warehouse conditions are appended to it with AND.
            If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                sql &= "AND (Fixed_Selling_Price = '1') "
            End If
        Else
            ' Only the exact text "Percentage" chooses this formula. Any other configured value
            ' falls through to the multiplier branch further below.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            silver_Ounce ='" & T_Silver_Ounce.Text & "',  "
                If String.IsNullOrEmpty(Ceil_Value) Then

                    ' In percentage mode, selling gains the base term plus the base term times
                    ' T_Profit_Percentage / 100. For example, a base of 4 with 25 gives 4 + 1 = 5.
                    ' The wholesale column uses T_Profit_Percentage_WS in the same way.
                    sql &= " T_Total_Selling = T_Total_Selling + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold) + ((((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold) + ((((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage_WS /100))  , "
                Else
                    ' This is the same percentage formula with the sum rounded up to the step. For
                    ' example, 100 + 5 with step 10 becomes 110.
                    sql &= "  T_Total_Selling = CEILING((T_Total_Selling + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 ) * G_Weight_Gold) + ((((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage / 100))) / " & Ceil_Value & ") * " & Ceil_Value & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 ) * G_Weight_Gold) + ((((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage_WS / 100))) / " & Ceil_Value & ") * " & Ceil_Value & ",
                        "

                End If


                ' Cost columns gain only the base term here too, so the margin widens the gap
                ' between selling and cost by the margin part alone.
                sql &=
                    " T_Total_Cost = T_Total_Cost + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Silver_Ounce.Text & " - silver_Ounce) / 31.1 )*G_Weight_Gold)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
           and  Secondary_Currency_Flag ='0'   "


                If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                    sql &= "AND (Fixed_Selling_Price = '1') "
                End If
            Else

                ' In this non-percentage mode, selling gains the base term multiplied by the
                ' stored T_Profit_Percentage. There is no /100 and no separate plain base term.
                ' For example, a base of 4 with a stored 1.25 adds 5.
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Silver_Ounce ='" & T_Silver_Ounce.Text & "', "
                If String.IsNullOrEmpty(Ceil_Value) Then

                    sql &= " T_Total_Selling = T_Total_Selling  + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1)*G_Weight_Gold) * (T_Profit_Percentage_WS ))  , "
                Else
                    ' The rounding step is read from CB_Ceil.SelectedItem again, which holds the
                    ' same value as Ceil_Value.
                    sql &= " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
        T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1)*G_Weight_Gold) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
"
                End If

                sql &=
                    " T_Total_Cost = T_Total_Cost + (((" & T_Silver_Ounce.Text & " - Silver_Ounce) / 31.1)*G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + (((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ 31.1 )*G_Weight_Gold)  
     Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
          and  Secondary_Currency_Flag ='0'  "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                    sql &= "AND (Fixed_Selling_Price = '1') "
                End If
            End If
        End If

        ' The flag '0' command always binds all four parameters. Only the clauses appended here
        ' decide which of them the statement actually uses.
        If Not CB_ALL_DATES.Checked() Then
            sql &= "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql + " and Warehouse=@Warehouse "
        End If
        ' The first command object is replaced here. cmd and sql are shared form fields, and each
        ' pass rebuilds them.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", date_now)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        ' This pass changes only rows with Secondary_Currency_Flag '0'. The next pass targets flag
        ' '1', so no row is adjusted twice.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The second pass handles rows with Secondary_Currency_Flag '1'. It takes the same margin
        ' and ceiling choices as the first pass, with Frm_Main.LBP_RATE_SELL applied to the
        ' difference first.
        If CB_Apply_Margin_Profit.Checked = False Then
            sql = " Update Inventory Set Last_Modified =@Last_Modified, "


            ' Silver_Ounce is set first, and every later expression in this pass still reads the
            ' pre-update value.
            sql &= "   Silver_Ounce ='" & T_Silver_Ounce.Text & "', "
            If String.IsNullOrEmpty(Ceil_Value) Then
                ' When Currency_Control is "Multiply", the difference is divided by the rate.
                ' Otherwise it is multiplied by the rate. For example, a difference of 2 with a
                ' rate of 4 and a weight of 62.2 gives 2 / 4 / 31.1 * 62.2 = 1.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql &= " T_Total_Selling = T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ")  / 31.1 )*G_Weight_Gold) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")/ 31.1 )*G_Weight_Gold) ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
                , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
                "
                Else
                    ' In the other currency mode, the same inputs give 2 * 4 / 31.1 * 62.2 = 16.
                    ' The rate is spliced into the SQL as text.
                    sql &= " T_Total_Selling = T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) 
            , T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")/ 31.1 )*G_Weight_Gold)
                "
                End If
            Else
                ' With a rounding step, only the two selling columns are rounded up. The cost
                ' columns receive the converted base term unrounded.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql &= " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ")  / 31.1 ) * G_Weight_Gold),
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)
                "
                Else
                    sql &= " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1  ) * G_Weight_Gold)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ")/ 31.1  ) * G_Weight_Gold)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) ,
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) 
                "
                End If


            End If
            ' This WHERE keeps the shared filters and selects flag '1'. It is appended after the
            ' SET list, so the text ending the SET strings must not end with a comma.
            sql &= "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
             and  Secondary_Currency_Flag ='1' "
            If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                sql &= "AND (Fixed_Selling_Price = '1') "
            End If


        Else
            ' The same "Percentage" test picks the formula, now applied to the converted
            ' difference.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "

                sql &= "  Silver_Ounce ='" & T_Silver_Ounce.Text & "', "
                If String.IsNullOrEmpty(Ceil_Value) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' The converted base term is used twice: once as it is and once scaled by
                        ' T_Profit_Percentage / 100. For example, a converted base of 1 with 25
                        ' adds 1.25 to T_Total_Selling.
                        sql &= " T_Total_Selling = T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")  / 31.1)*G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage_WS /100))  ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1  )*G_Weight_Gold),
             T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
                "
                    Else
                        sql &= " T_Total_Selling = T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage_WS /100))  ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
                "
                    End If
                Else
                    ' Rounded percentage variant: the converted base plus margin is added, then
                    ' the sum is rounded up to the step on both selling columns.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql &= " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)
            "
                    Else
                        sql &= " T_Total_Selling = CEILING((T_Total_Selling + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ")  / 31.1) * G_Weight_Gold) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1  ) * G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)
        
                "
                    End If
                End If


                sql &= "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
             and  Secondary_Currency_Flag ='1'   "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                    sql &= "AND (Fixed_Selling_Price = '1') "
                End If
            Else
                ' In this multiplier branch, Silver_Ounce is assigned inside each SET string below
                ' rather than here.
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "

                If String.IsNullOrEmpty(Ceil_Value) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' Selling gains the converted base times the stored T_Profit_Percentage,
                        ' with no /100. The costs gain only the converted base.
                        sql &= "  Silver_Ounce ='" & T_Silver_Ounce.Text & "', T_Total_Selling = T_Total_Selling  + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage_WS ))  ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
        
                "
                    Else
                        sql &= "  Silver_Ounce ='" & T_Silver_Ounce.Text & "', T_Total_Selling = T_Total_Selling  + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold) * (T_Profit_Percentage_WS ))  ,
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold),
            T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce)* " & Frm_Main.LBP_RATE_SELL & ") / 31.1 )*G_Weight_Gold)
                "
                    End If
                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' This is the rounded multiplier variant in Multiply mode. The selling
                        ' columns are rounded up to the step, and the costs are left unrounded.
                        sql &= "  Silver_Ounce = '" & T_Silver_Ounce.Text & "', 
            T_Total_Selling = CEILING((T_Total_Selling + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ")  / 31.1) * G_Weight_Gold) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold),
              T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") / 31.1  ) * G_Weight_Gold)  
                "
                    Else
                        sql &= "  Silver_Ounce = '" & T_Silver_Ounce.Text & "', 
            T_Total_Selling = CEILING((T_Total_Selling + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Cost = T_Total_Cost + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold),
                T_Total_Cost_before_Margin = T_Total_Cost_before_Margin + ((((" & T_Silver_Ounce.Text & " - Silver_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") / 31.1 ) * G_Weight_Gold)

                "
                    End If

                End If
                ' The flag '1' WHERE clause is the same as in the other branches, so every route
                ' through this pass updates the same set of rows.
                sql &=
                    "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and G_Weight_Gold<>0 and G_Stock_Type='Silver'
              and  Secondary_Currency_Flag ='1'  "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked() Then
                    sql &= "AND (Fixed_Selling_Price = '1') "
                End If

            End If
        End If

        ' The date and warehouse conditions follow the same rules as in the first pass, so both
        ' passes and the log cover one consistent range.
        If Not CB_ALL_DATES.Checked() Then
            sql &= "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql = sql + " and Warehouse=@Warehouse "
        End If
        ' Every parameter is bound whether or not its clause was appended, as in the flag '0'
        ' command.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", date_now)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        ' If this statement throws, the log rows and the flag '0' changes remain, and the message
        ' below is not reached.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' The message is shown once all three statements have run, even when they matched no rows.
        ' The row counts are not read.
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")
    End Sub


End Class
