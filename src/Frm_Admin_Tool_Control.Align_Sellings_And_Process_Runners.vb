' Reprices active 'Diamond PO' and 'Gold PO' inventory rows to a new gold ounce value typed on the
' admin form, inside one SQL transaction. B_Align_Sellings_Click first snapshots the affected rows
' into Inventory_Bulk_Price_Update_Log. It then updates rows whose Secondary_Currency_Flag is '0',
' then rows whose flag is '1' using Frm_Main.LBP_RATE_SELL. All three statements share the
' class-level sql, cmd and con, and each overwrites cmd before it runs. The snapshot must run
' before the updates, since they replace Gold_Ounce, the value every delta is measured from; the
' process helpers launch netsh or PowerShell hidden.
Imports System.Data.SqlClient
Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    'REFRESH
    Private Sub TG_Show_Diamond_PO_Weight_B_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Refresh does nothing of its own and hands the work to UpdateStatuses.
    ''' </summary>
    Private Sub BP_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        UpdateStatuses()
    End Sub

    Private Sub TG_Add_Warehouse_On_Common_Forms_Load(sender As Object, e As EventArgs) Handles TG_Add_Warehouse_On_Common_Forms.Load

    End Sub

    Private Sub TG_Website_Sell_To_Source_Warehouse_Load(sender As Object, e As EventArgs) Handles TG_Website_Sell_To_Source_Warehouse.Load

    End Sub
    ''' <summary>
    ''' Fire-and-wait form of netsh: the output is not captured, and the call still blocks until
    ''' netsh exits because RunProcess waits.
    ''' </summary>
    Private Sub RunNetsh(args As String)
        RunProcess("netsh", args)
    End Sub

    ''' <summary>
    ''' Same as RunNetsh but returns whatever RunProcessWithOutput produces for netsh, so callers
    ''' can parse the text.
    ''' </summary>
    Private Function RunNetshWithOutput(args As String) As String
        Return RunProcessWithOutput("netsh", args)
    End Function

    Private Function RunPowerShell(command As String) As String
        ' -NoProfile skips the user's profile scripts and -ExecutionPolicy Bypass applies only to
        ' this launched process; the command is placed between literal double quotes after
        ' -Command.
        Return RunProcessWithOutput("powershell", "-NoProfile -ExecutionPolicy Bypass -Command """ & command & """")
    End Function

    Private Sub RunProcess(filename As String, arguments As String)
        ' No window is created and neither output stream is redirected, so nothing the program
        ' prints reaches this code.
        Dim psi As New System.Diagnostics.ProcessStartInfo() With {
            .FileName = filename,
            .Arguments = arguments,
            .CreateNoWindow = True,
            .UseShellExecute = False,
            .RedirectStandardOutput = False,
            .RedirectStandardError = False,
            .Verb = "runas"
        }

        Using p As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)
            ' WaitForExit holds the calling thread until the program ends; the Using block then
            ' releases the process handle.
            p.WaitForExit()
        End Using
    End Sub

    ''' <summary>
    ''' Runs three statements in order (log insert, primary-currency update, secondary-currency
    ''' update) on one connection and transaction, and applies each combination of checkboxes and
    ''' Frm_Main settings the same way to all three.
    ''' </summary>
    Private Sub B_Align_Sellings_Click(sender As Object, e As EventArgs) Handles B_Align_Sellings.Click
        ' Captured once so the log's entry date and both updates' Last_Modified carry the
        ' identical timestamp, tying each log batch to the price change it recorded.
        Dim DT As Date = Date.Now
        Dim Gold_Ounce_Value As Decimal
        ' A non-numeric ounce value stops here with a message, before the connection is opened or
        ' anything is written.
        If Not Decimal.TryParse(T_Gold_Ounce.Text, Gold_Ounce_Value) Then
            Cls_Other_Functions.LocalizedMsgBox("Invalid Value Given !")
            Return
        End If
        ' The INSERT has no column list, so the selected values must match the log table's column
        ' order.
        sql = "INSERT INTO Inventory_Bulk_Price_Update_Log "
        sql += "SELECT ID, Barcode, @Entry_Date, Gold_Ounce, T_Total_Cost, T_Total_Selling, T_Equivalent_Gold_18K, "
        sql += "@T_Gold_Ounce - Gold_Ounce AS Ounce_Difference, "
        ' Delta per row: new ounce 2000, stored 1900, difference 100; 100*32*750/995000 ≈ 2.412,
        ' times T_Equivalent_Gold_18K 10 ≈ 24.12. The log always stores this unconverted delta,
        ' even for rows later updated with the LBP rate.
        sql += "((@T_Gold_Ounce - Gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K, @User,NULL "
        sql += "FROM Inventory "
        ' No Secondary_Currency_Flag filter here, so the log covers the rows of both later
        ' updates; rows with zero T_Equivalent_Gold_18K are skipped since their delta would be
        ' zero.
        sql += "WHERE (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') AND T_Equivalent_Gold_18K <> 0 "
        ' Unchecked means only fixed-selling-price items are logged; the two updates repeat this
        ' filter so they match the logged rows.
        If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
            sql += "AND (Fixed_Selling_Price = '1') "
        End If
        If CB_ALL_DATES.Checked = False Then
            sql += "AND entry_date BETWEEN @FromDate AND @ToDate "
        End If
        ' An empty warehouse box means all warehouses.
        If CB_Warehouse.Text <> "" Then
            sql += "AND Warehouse=@Warehouse "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", DT)
        ' Added even when the warehouse filter is absent; an unreferenced parameter does no harm
        ' to the statement.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            ' Makes the end day inclusive: picking day D gives D 23:59:59, so rows entered any
            ' time that day match BETWEEN.
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        con.Open()
        ' Every statement below joins this transaction, so either all three take effect or none
        ' do.
        Dim Tran As SqlTransaction = con.BeginTransaction()
        Try
        cmd.Transaction = Tran
        cmd.ExecuteNonQuery()
        'END OF FIRST QUERY INSERTING IN NEW TABLE 
        Dim Currency_Ceil As String = If(CB_Ceil.SelectedItem IsNot Nothing, CB_Ceil.SelectedItem.ToString(), String.Empty)
        ' Plain mode adds only the raw delta to both retail and wholesale prices.
        If CB_Apply_Margin_Profit.Checked = False Then
            sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce, "
            If String.IsNullOrEmpty(Currency_Ceil) Then
                sql += "      T_Total_Selling = T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) ,
                      T_Total_Selling_WS =  T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) 
                "
            Else
                ' Rounds up to the chosen step: selling 100 plus delta 24.12 with step 5 gives
                ' CEILING(124.12/5)*5 = 125. The selected item's text goes straight into the
                ' statement as the step.
                sql += "    T_Total_Selling = CEILING((T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " & Currency_Ceil & ") * " & Currency_Ceil & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K)) / " & Currency_Ceil & ") * " & Currency_Ceil & "
                    "
            End If
            ' Flag '0' marks the rows priced directly; flag '1' rows are handled by the second
            ' update with the exchange rate.
            sql += " Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
           and  Secondary_Currency_Flag ='0' "
            If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                sql += "AND (Fixed_Selling_Price = '1') "
            End If
        Else
            ' Percentage margin adds the delta plus the delta scaled by each row's own retail or
            ' wholesale percentage: delta 24.12 with T_Profit_Percentage 20 adds 24.12 + 4.82 =
            ' 28.94.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce,  "
                If String.IsNullOrEmpty(Currency_Ceil) Then
                    sql += " T_Total_Selling = T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))   "
                Else
                    sql += "  T_Total_Selling = CEILING((T_Total_Selling + (((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & Currency_Ceil & ") * " & Currency_Ceil & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + ((((@T_Gold_Ounce - gold_Ounce) * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & Currency_Ceil & ") * " & Currency_Ceil & "
                        "
                End If
                sql += " Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
           and  Secondary_Currency_Flag ='0'   "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If
            Else
                ' Any other margin setting multiplies the delta by T_Profit_Percentage as a factor
                ' instead of adding it on top: delta 24.12 with factor 1.2 adds 28.94.
                sql = " Update Inventory Set Last_Modified =@Last_Modified,
            Gold_Ounce =@T_Gold_Ounce, "
                If String.IsNullOrEmpty(Currency_Ceil) Then
                    sql += " T_Total_Selling = T_Total_Selling  + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  "
                Else
                    ' SelectedItem is non-null here because Currency_Ceil is only non-empty when
                    ' an item is selected.
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
        T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
"
                End If
                sql += " Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
          and  Secondary_Currency_Flag ='0'  "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If
            End If
        End If
        ' The date and warehouse filters are appended after whichever branch was built, so they
        ' apply to every form of the update.
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If
        ' A fresh command means the parameters from the insert are not carried over and must be
        ' added again.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' Same ounce value as the log insert, so the logged difference equals the difference
        ' applied here.
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        cmd.Parameters.AddWithValue("@Last_Modified", DT)
        cmd.Transaction = Tran
        ' Gold_Ounce is set to the new value in the same statement, so a second run with the same
        ' value finds a zero difference and adds nothing.
        cmd.ExecuteNonQuery()
        '----------->LBP Records 
        If CB_Apply_Margin_Profit.Checked = False Then
            ' Second update for flag '1' rows; its formulas mirror the first but convert the ounce
            ' difference by Frm_Main.LBP_RATE_SELL, inserted as text.
            sql = " Update Inventory Set Last_Modified =@Last_Modified, "
            sql += "   Gold_Ounce =@T_Gold_Ounce, "
            If String.IsNullOrEmpty(Currency_Ceil) Then
                ' "Multiply" divides the difference by the rate and any other setting multiplies
                ' it: difference 100 with rate 4 gives 25 or 400 before the same scaling.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) 
                "
                Else
                    sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) ,
            T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) 
                "
                End If

            Else

                ' Same conversion as above, followed by the same round-up to the selected step.
                If Frm_Main.Currency_Control = "Multiply" Then
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
                "
                Else
                    sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K)) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
                "

                End If
            End If

            ' Flag '1' keeps this update off the rows the first update already changed.
            sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
             and  Secondary_Currency_Flag ='1' "
            If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                sql += "AND (Fixed_Selling_Price = '1') "
            End If
        Else
            ' Percentage margin on converted deltas: the converted delta plus that delta times
            ' each row's percentage divided by 100.
            If Frm_Main.Conf_Margin_Profit = "Percentage" Then
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                sql += "  Gold_Ounce =@T_Gold_Ounce, "
                If String.IsNullOrEmpty(Currency_Ceil) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))
                "
                    Else
                        sql += " T_Total_Selling = T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage /100))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS /100))
                "
                    End If
                Else
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
            "
                    Else
                        sql += " T_Total_Selling = CEILING((T_Total_Selling + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
             T_Total_Selling_WS = CEILING((T_Total_Selling_WS + ((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS / 100))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
                "
                    End If
                End If

                ' Same row filter as the percentage branch of the first update except for the
                ' currency flag.
                sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
             and  Secondary_Currency_Flag ='1'   "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If
            Else
                ' In this branch Gold_Ounce is set inside each formula string rather than before
                ' it, so all four variants must keep that assignment.
                sql = " Update Inventory Set Last_Modified =@Last_Modified, "
                If String.IsNullOrEmpty(Currency_Ceil) Then
                    If Frm_Main.Currency_Control = "Multiply" Then
                        ' Converted delta times T_Profit_Percentage as a factor, mirroring the
                        ' non-percentage case of the first update.
                        sql += "  Gold_Ounce =@T_Gold_Ounce, T_Total_Selling = T_Total_Selling  + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce)/ " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  
                "
                    Else
                        sql += "  Gold_Ounce =@T_Gold_Ounce, T_Total_Selling = T_Total_Selling  + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage ))  ,
             T_Total_Selling_WS =  T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce)* " & Frm_Main.LBP_RATE_SELL & ")*32*750/995000)*T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS ))  
               "
                    End If
                Else
                    ' Converted factor form with the round-up to the selected step.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        sql += "  Gold_Ounce = @T_Gold_Ounce, 
            T_Total_Selling = CEILING((T_Total_Selling + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce) / " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
              "
                    Else
                        sql += "  Gold_Ounce = @T_Gold_Ounce, 
            T_Total_Selling = CEILING((T_Total_Selling + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & ",
            T_Total_Selling_WS = CEILING((T_Total_Selling_WS + (((((@T_Gold_Ounce - gold_Ounce) * " & Frm_Main.LBP_RATE_SELL & ") * 32 * 750 / 995000) * T_Equivalent_Gold_18K) * (T_Profit_Percentage_WS))) / " & CB_Ceil.SelectedItem.ToString() & ") * " & CB_Ceil.SelectedItem.ToString() & "
                "
                    End If
                End If

                ' The fixed-price filter below must match the log insert, or logged rows and
                ' updated rows diverge.
                sql += "Where (Inventory_Type IN ('Diamond PO', 'Gold PO')) AND (Delete_Flag = '0') and T_Equivalent_Gold_18K<>0
              and  Secondary_Currency_Flag ='1'  "
                If Not CB_Include_Non_Fixed_Cost_Items.Checked Then
                    sql += "AND (Fixed_Selling_Price = '1') "
                End If
            End If
        End If
        ' Same date window as the log insert, using the same inclusive end of day.
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @FromDate and @ToDate "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse=@Warehouse "
        End If
        ' Rebuilt again for the secondary-currency statement, with the same parameters as the
        ' first update.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@T_Gold_Ounce", Gold_Ounce_Value)
        If CB_ALL_DATES.Checked = False Then
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        End If
        ' Same timestamp as the log's entry date and the first update.
        cmd.Parameters.AddWithValue("@Last_Modified", DT)
        cmd.Transaction = Tran
        cmd.ExecuteNonQuery()
        ' Commit only after all three statements succeed.
        Tran.Commit()
        Catch
        ' Any failure undoes the log insert and both updates, then rethrows so the caller sees the
        ' original error.
        Tran.Rollback()
        Throw
        Finally
        ' Runs on success and failure, so the shared connection is closed before the next use of
        ' con.
        con.Close()
        End Try
        ' Reached only after a commit; a rethrown exception skips this message.
        Cls_Other_Functions.LocalizedMsgBox("Prices Updated Successfully ")

    End Sub

End Class
