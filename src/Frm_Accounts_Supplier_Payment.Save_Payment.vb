' Records a payment to a supplier as one SQL Server transaction. It reads the supplier's cash and
' gold balances, takes a new receipt number from an identity insert, stamps the pending payment
' detail rows with it, and writes a debit line to the supplier statement along with the new
' balances. It then reads the newest funds snapshot and the chosen warehouse's accounts, deducts
' the paid cash, cheques and gold, and writes warehouse, funds and fund-statement rows according
' to whether Source is "Safe" or "Cashier". Every command reuses the form-level con, cmd, adp and
' transaction fields, so each one must be attached to the transaction before it runs. Success
' commits and sets save to 1; any exception rolls back, sets Transaction_Failed to "1" and shows
' the save button again.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Reporting.WinForms
Imports System.Convert
Partial Public Class Frm_Accounts_Supplier_Payment
    Inherits Form

    ''' <summary>
    ''' Expects T_S_ID to hold the supplier id, Entry_Date to match the detail rows entered for this
    ''' payment, Source to be "Safe" or "Cashier", and Deducted_USD, Deducted_Gold and the total
    ''' fields and textboxes to be filled already. Callers read save and Transaction_Failed to learn
    ''' the outcome.
    ''' </summary>
    Sub Save_Payment()



        Try
            ' Closing any open connection first means BeginTransaction always runs on a freshly
            ' opened connection. Resetting transaction to Nothing keeps the catch block from
            ' rolling back a stale transaction if con.Open itself throws.
            If con.State = ConnectionState.Open Then con.Close()
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction()



            ' Set to "0" at the start and changed to "1" only in the outer catch, so after the
            ' call it reflects this attempt alone.
            Transaction_Failed = "0"


            ' The supplier's money and gold balances are read inside the transaction so the new
            ' balances below are worked out from the same snapshot that gets updated.
            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            ' DG_Drop serves as a holding grid for the result: column 0 is account_balance and
            ' column 1 is Account_Balance_Gold, both read from row 0. An unknown supplier id
            ' leaves the table empty, so reading row 0 throws and the whole payment rolls back.
            DG_Drop.DataSource = dt

            T_Account_USD.Text = DG_Drop(0, 0).Value.ToString
            Balance_Before = T_Account_USD.Text
            T_Account_Gold.Text = DG_Drop(1, 0).Value.ToString
            Balance_Before_Gold = T_Account_Gold.Text

            ' The dummy insert exists only to draw a fresh identity value, and SCOPE_IDENTITY
            ' returns the value made in this batch, which becomes the receipt number. A rollback
            ' removes the row, but SQL Server does not hand out the consumed identity value again.
            sql = "Insert into Supplier_Payment_Ref_Number (Dummy_Field)
values ('') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            ' ExecuteScalar returns an Object that is implicitly converted to text, and that text
            ' is reused as R_ID and Notes in every row written below.
            T_Receipt_Number.Text = cmd.ExecuteScalar

            ' Every Supplier_Payment_Details row whose entry_date equals Entry_Date gets the
            ' warehouse, the upper-cased user, the source and the receipt number. This links the
            ' lines entered before saving to this voucher.
            sql = "Update Supplier_Payment_Details set warehouse=@Warehouse , 
            Modified_By =@Modified_By,
            Payment_Source='" & Source & "',Receipt_Number ='" & T_Receipt_Number.Text & "' 
            where entry_date ='" & Entry_Date & "'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()


            ' When the default currency is the secondary one, Deducted_USD is still in secondary
            ' units and is converted to main units before the balance is reduced. For example,
            ' under "Multiply" with a rate of 1500, 150000 / 1500 = 100. The other mode multiplies
            ' by the rate.
            If Default_Currency = "Secondary" Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Deducted_USD = CDbl(Deducted_USD) / CDbl(T_Exchange_Rate.Text)

                Else

                    Deducted_USD = CDbl(Deducted_USD) * CDbl(T_Exchange_Rate.Text)

                End If

            End If

            ' New balance = before minus deducted, rounded to 2 decimals for money and 3 for gold.
            ' For example, 1000 - 250.456 = 749.544, which is stored as 749.54, and 50 - 12.3456 =
            ' 37.6544 for gold, which is stored as 37.654.
            T_Account_USD.Text = CDbl(Balance_Before) - CDbl(Deducted_USD)
            T_Account_USD.Text = Math.Round(CDbl(T_Account_USD.Text), 2)
            T_Account_Gold.Text = CDbl(Balance_Before_Gold) - CDbl(Deducted_Gold)
            T_Account_Gold.Text = Math.Round(CDbl(T_Account_Gold.Text), 3)


            Dim Remarks As String
            ' The remark text keeps the user's remark plus the cash, cheque and gold totals, so
            ' the statement line shows how the payment was made up.
            Remarks = T_Remarks.Text & " - Total Cash:" & T_Total_USD.Text & " - Total Cheques" & T_Total_Cheque.Text & " - Total Gold" & T_Total_Gold.Text

            ' The per-currency cash totals are appended only when positive, so a payment made in
            ' one currency does not mention the other.
            If Total_CASH_MAIN > 0 Then
                Remarks = Remarks & " Total " & Frm_Main.Main_Currency_Label & ": " & Total_CASH_MAIN
            End If


            If Total_Cash_Secondary > 0 Then
                Remarks = Remarks & " Total " & Frm_Main.Secondary_Currency_Label & ": " & Total_Cash_Secondary

            End If


            ' The payment is written as a debit in both dollars and grams with zero credits. Its
            ' balance-after values are the rounded textbox values, so the statement agrees with
            ' the balances stored next. R_ID carries the receipt number and Priority is 3.
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Payment Voucher',@S_ID,'" & T_Receipt_Number.Text & "','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", Remarks)
            cmd.Parameters.AddWithValue("@Entry_Date", Now)
            cmd.Parameters.AddWithValue("@Debit_Dollar", CDbl(Deducted_USD))
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", CDbl(Balance_Before))
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", CDbl(T_Account_USD.Text))
            cmd.Parameters.AddWithValue("@Debit_Grams", CDbl(Deducted_Gold))
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", CDbl(Balance_Before_Gold))
            cmd.Parameters.AddWithValue("@Balance_After_Grams", CDbl(T_Account_Gold.Text))
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            cmd.Transaction = transaction

            cmd.ExecuteNonQuery()

            ' The stored supplier balances are overwritten with the same rounded values used as
            ' balance-after in the statement line just inserted.
            sql = "Update Suppliers set account_balance ='" & T_Account_USD.Text & "', 
                account_balance_Gold ='" & T_Account_Gold.Text & "' 
                where id= @S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text.ToString)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Funds works as an append-only series of snapshots: both branches below insert a new
            ' row instead of updating one. The row with the highest ID therefore holds the current
            ' balances, and only row 0 of the result is read.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary 
                from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT_Safes As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Safes)
            DG_TEMP.DataSource = DT_Safes
            ' The grid column indexes follow the order of the SELECT list, so reordering that list
            ' changes which balance each variable receives.
            Safe_Usd_Before = DG_TEMP(0, 0).Value.ToString
            Safe_Gold_Balance_18K = DG_TEMP(1, 0).Value.ToString
            Safe_Gold_Balance_21K = DG_TEMP(2, 0).Value.ToString
            Safe_Gold_Balance_14K = DG_TEMP(3, 0).Value.ToString
            Safe_Gold_Balance_24K = DG_TEMP(4, 0).Value.ToString
            Cashier_Usd_Before = DG_TEMP(5, 0).Value.ToString
            Safe_Cheques_Before = DG_TEMP(6, 0).Value.ToString
            Cashier_Cheques_Before = DG_TEMP(7, 0).Value.ToString
            Safe_Gold_Balance_22K = DG_TEMP(8, 0).Value.ToString
            Safe_Gold_Balance_995 = DG_TEMP(9, 0).Value.ToString
            Safe_Secondary = DG_TEMP(10, 0).Value.ToString

            ' A main-currency payment reduces Safe_Usd by T_Total_USD and keeps Safe_Secondary. A
            ' secondary-currency payment keeps Safe_Usd and reduces Safe_Secondary by
            ' Total_Cash_Secondary.
            If Not Default_Currency = "Secondary" Then
                Safe_Usd_After = CDbl(Safe_Usd_Before) - CDbl(T_Total_USD.Text)
                Safe_Secondary_After = Safe_Secondary
            Else
                Safe_Usd_After = Safe_Usd_Before
                Safe_Secondary_After = CDbl(Safe_Secondary) - CDbl(Total_Cash_Secondary)
            End If

            ' Worked out for every payment, but only persisted by the "Cashier" branch; the "Safe"
            ' branch copies the cashier values forward unchanged.
            Cashier_Usd_After = CDbl(Cashier_Usd_Before) - CDbl(T_Total_USD.Text)

            ' Both branches deduct the gold total from the 995 balance. Main_Gold_Fund_Type only
            ' changes the account label written on the gold statement line later.
            If Not Frm_Main.Main_Gold_Fund_Type = "" Then
                Safe_Gold_After = CDbl(Safe_Gold_Balance_995) - CDbl(T_Total_Gold.Text)
            Else
                Safe_Gold_After = CDbl(Safe_Gold_Balance_995) - CDbl(T_Total_Gold.Text)

            End If
            ' Cheques are deducted from both the safe and the cashier figures here, and Source
            ' decides which pair reaches the new funds row.
            Safe_Cheques_After = CDbl(Safe_Cheques_Before) - CDbl(T_Total_Cheque.Text)
            Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) - CDbl(T_Total_Cheque.Text)

            ' An empty warehouse falls back to the main form's default warehouse before the
            ' lookup.
            If CB_Warehouse.Text = "" Then
                CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
            End If
            ' Any error in the warehouse section, including no active warehouse matching the name
            ' so that Rows(0) throws, shows the warehouse message and is rethrown. The outer catch
            ' then rolls back and also shows "Operation Failed.".
            Try
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT_WH As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT_WH)

                ' Values are taken by position: 0 is ID, 1 Account_USD, 2 Account_Cheques, 3
                ' Account_Secondary, in the order of the SELECT above.
                WH_ID = DT_WH.Rows(0).ItemArray(0)
                WH_Account_USD_Before = DT_WH.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = DT_WH.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = DT_WH.Rows(0).ItemArray(3)


                ' A setting of "0" means the warehouse keeps no separate secondary-currency
                ' account. Its USD account is reduced by the whole T_Total_USD, and only MONEY and
                ' CHEQUES lines are written.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim() = "0" Then

                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(T_Total_USD.Text)

                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) - CDbl(T_Total_Cheque.Text)

                    ' The guard compares text, so a statement line is skipped only when the field
                    ' holds exactly "0". A value such as "0.00" still writes a line.
                    If Not T_Total_USD.Text = "0" Then

                        ' The paid amount goes in Credit with Debit set to '0', alongside the
                        ' balance before and after, Source 'Cashier', account MONEY and the
                        ' receipt number in Notes.
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,'" & WH_ID & "',@Name,N'" & Now & "','0',@Amount,'" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Supplier Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Amount", T_Total_USD.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                    End If
                    If Not T_Total_Cheque.Text = "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,'" & WH_ID & "',@Name,N'" & Now & "','0',@Amount,'" & WH_Account_Cheques_Before & "','" & WH_Account_Cheques_After & "','Cashier','Supplier Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Amount", T_Total_Cheque.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                    End If
                    ' Only the USD and cheque accounts are updated in this branch.
                    ' Account_Secondary keeps its stored value.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "', Account_Cheques='" & WH_Account_Cheques_After & "' where Id='" & WH_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    ' With separate secondary funds, cheques are deducted the same way, but cash
                    ' is split into Total_CASH_MAIN against Account_USD and Total_Cash_Secondary
                    ' against Account_Secondary. When the default currency is secondary,
                    ' Account_USD stays unchanged.
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) - CDbl(T_Total_Cheque.Text)

                    If Not Default_Currency = "Secondary" Then

                        WH_Account_USD_After = CDbl(WH_Account_USD_Before) - CDbl(Total_CASH_MAIN)
                        WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) - CDbl(Total_Cash_Secondary)
                    Else
                        WH_Account_USD_After = WH_Account_USD_Before
                        WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) - CDbl(Total_Cash_Secondary)
                    End If

                    ' Unlike the branch above, the amount is concatenated into the SQL text
                    ' instead of passed as @Amount, and the guard compares the total with the
                    ' string "0".
                    If Not Total_CASH_MAIN = "0" Then

                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,'" & WH_ID & "',@Name,N'" & Now & "','0','" & Total_CASH_MAIN & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Supplier Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                    End If
                    If Not Total_Cash_Secondary = "0" Then

                        ' The secondary cash line is labelled MONEY SECONDARY and carries the
                        ' secondary account's before and after balances, so it can be told apart
                        ' from the main MONEY line.
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,'" & WH_ID & "',@Name,N'" & Now & "','0','" & Total_Cash_Secondary & "','" & WH_Account_Sec_Before & "','" & WH_Account_Sec_After & "','Cashier','Supplier Payment',N'MONEY SECONDARY','" & T_Receipt_Number.Text & "','3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                    End If


                    ' The cheque line is identical to the one in the single-account branch,
                    ' because cheques are handled the same whatever the currency setting.
                    If Not T_Total_Cheque.Text = "0" Then

                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,'" & WH_ID & "',@Name,N'" & Now & "','0',@Amount,'" & WH_Account_Cheques_Before & "','" & WH_Account_Cheques_After & "','Cashier','Supplier Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"

                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Amount", T_Total_Cheque.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction

                        cmd.ExecuteNonQuery()

                    End If

                    ' All three warehouse accounts are written back in one update, keyed by the ID
                    ' read in the lookup.
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',
                    Account_Secondary='" & WH_Account_Sec_After & "',
                    Account_Cheques='" & WH_Account_Cheques_After & "' where Id='" & WH_ID & "' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If


            Catch he As Exception
                ' Rethrowing after the message is what sends control to the outer catch;
                ' swallowing the exception here would let the transaction commit without warehouse
                ' rows.
                Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory")
                Throw
            End Try


            ' Source decides which side of funds changes. For "Safe", the new funds row carries
            ' the safe-side after values and copies the cashier USD and cheque balances unchanged,
            ' with Last_modified taken from Entry_Date.
            If Source = "Safe" Then

                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_After & "','" & Safe_Secondary_After & "','" & Safe_Gold_Balance_18K & "','" & Safe_Gold_Balance_21K & "','" & Safe_Gold_Balance_14K & "','" & Safe_Gold_Balance_24K & "','" & Safe_Gold_Balance_22K & "','" & Safe_Gold_After & "','" & Cashier_Usd_Before & "','" & Safe_Cheques_After & "','" & Cashier_Cheques_Before & "','" & Entry_Date & "',@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction

                cmd.ExecuteNonQuery()
                ' The guard tests T_Total_USD, but the amount written is Total_Cash_Secondary or
                ' Total_CASH_MAIN depending on the default currency, with the matching before and
                ' after balances.
                If Not T_Total_USD.Text = "0" Then

                    If Default_Currency = "Secondary" Then

                        sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0','" & Total_Cash_Secondary & "','" & Safe_Secondary & "','" & Safe_Secondary_After & "','Safe','Supplier Payment',N'MONEY SECONDARY','" & T_Receipt_Number.Text & "','3')"
                    Else
                        sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0','" & Total_CASH_MAIN & "','" & Safe_Usd_Before & "','" & Safe_Usd_After & "','Safe','Supplier Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"

                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                End If
                ' The cheque line uses the safe cheque balances that were just written to funds.
                If Not T_Total_Cheque.Text = "0" Then
                    sql = " Insert Into Fund_Statement (Employee,Remarks, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Safe_Cheques_Before & "','" & Safe_Cheques_After & "','Safe','Supplier Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount", T_Total_Cheque.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()

                End If
                ' Gold lines use Priority 4 and are labelled "GOLD " plus the configured fund
                ' type, or "GOLD 995" when none is set. Either way they report the 995 balance
                ' before and after.
                If Not T_Total_Gold.Text = "0" Then
                    If Not Frm_Main.Main_Gold_Fund_Type = "" Then
                        sql = " Insert Into Fund_Statement (Employee,Remarks,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Safe_Gold_Balance_995 & "','" & Safe_Gold_After & "','Safe','Supplier Payment',N'GOLD " & Frm_Main.Main_Gold_Fund_Type & "','" & T_Receipt_Number.Text & "','4')"
                    Else
                        sql = " Insert Into Fund_Statement (Employee,Remarks,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Safe_Gold_Balance_995 & "','" & Safe_Gold_After & "','Safe','Supplier Payment',N'GOLD 995','" & T_Receipt_Number.Text & "','4')"

                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount", T_Total_Gold.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                End If

            ElseIf Source = "Cashier" Then

                ' For "Cashier", the safe columns are copied forward unchanged except
                ' Safe_Gold_995, which still receives Safe_Gold_After. The cashier USD and cheque
                ' columns get their after values, and Last_modified uses Now instead of
                ' Entry_Date.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_Balance_18K & "','" & Safe_Gold_Balance_21K & "','" & Safe_Gold_Balance_14K & "','" & Safe_Gold_Balance_24K & "','" & Safe_Gold_Balance_22K & "','" & Safe_Gold_After & "','" & Cashier_Usd_After & "','" & Safe_Cheques_Before & "','" & Cashier_Cheques_After & "','" & Now & "',@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction

                cmd.ExecuteNonQuery()
                ' The cash line uses the cashier before and after balances and is tagged Source
                ' 'Cashier'.
                If Not T_Total_USD.Text = "0" Then

                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Cashier_Usd_Before & "','" & Cashier_Usd_After & "','Cashier','Supplier Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount", T_Total_USD.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                End If
                ' Only the cashier cheque balance moves in this branch, so the line records
                ' Cashier_Cheques_Before and Cashier_Cheques_After.
                If Not T_Total_Cheque.Text = "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Cashier_Cheques_Before & "','" & Cashier_Cheques_After & "','Cashier','Supplier Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount", T_Total_Cheque.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()

                End If

                ' Even for a cashier payment, gold lines are tagged Source 'Safe' and use the 995
                ' balances. This matches the funds row above, where gold is deducted from the
                ' Safe_Gold_995 column.
                If Not T_Total_Gold.Text = "0" Then
                    If Not Frm_Main.Main_Gold_Fund_Type = "" Then
                        sql = " Insert Into Fund_Statement (Employee,Remarks,name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Safe_Gold_Balance_995 & "','" & Safe_Gold_After & "','Safe','Supplier Payment',N'GOLD " & Frm_Main.Main_Gold_Fund_Type & "','" & T_Receipt_Number.Text & "','4')"
                    Else
                        sql = " Insert Into Fund_Statement (Employee,Remarks,name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,N'" & Now & "','0',@Amount,'" & Safe_Gold_Balance_995 & "','" & Safe_Gold_After & "','Safe','Supplier Payment',N'GOLD 995','" & T_Receipt_Number.Text & "','4')"

                    End If
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount", T_Total_Gold.Text)
                    cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction

                    cmd.ExecuteNonQuery()
                End If


            End If

            ' The commit runs only after every insert and update has succeeded, so the supplier,
            ' warehouse and funds changes take effect together.
            transaction.Commit()

            ' save = 1 is set only after a successful commit, so it marks a payment that is fully
            ' stored.
            save = 1

        Catch ex As Exception
            ' The rollback undoes every statement in this call, including the receipt-number row,
            ' the detail-row stamping and the balance updates.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then con.Close()


            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            ' Showing the save-and-close button again lets the user retry after a failed save.
            B_Save_Close.Visible = True

            ' Exit Sub inside the catch still runs the Finally block below, so the connection is
            ' closed on this path too.
            Exit Sub

        Finally
            ' The connection is closed on both the success and failure paths, so the next call's
            ' Open starts from a closed state.
            If con.State = ConnectionState.Open Then con.Close()
        End Try


    End Sub

End Class
