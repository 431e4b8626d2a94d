' Records a client receipt voucher as a single SQL transaction. It reads the client's cash and
' gold balances, allocates a new receipt number, and stamps that number on the payment detail rows
' that share Entry_Date. It then writes a client statement line, updates the client balances, and
' appends a new Funds snapshot row. It also posts warehouse and main fund statement lines for
' cash, cheques and gold, links bank history rows, and flags the invoice as paid. Every step
' reuses the shared con, transaction, cmd, adp, sql and DG_Drop members, and most amounts travel
' as strings that Visual Basic converts implicitly for arithmetic. Any exception rolls the whole
' voucher back, sets Transaction_Failed to "1" and shows the save button, while success sets save
' to 1.
Imports System.Data.SqlClient

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Deployment.Application
Imports Microsoft.Win32
Imports CrystalDecisions.Windows.Forms

Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds a parameter to whatever cmd refers to at the moment, so callers must create the new
    ''' SqlCommand before adding its parameters. A Nothing value is sent as an empty string, because
    ''' AddWithValue with Nothing adds a parameter that has no value and the statement then fails
    ''' for lack of a supplied parameter. AddWithValue sends every value as text, and SQL Server
    ''' converts it to the column type.
    ''' </summary>
    Private Sub Add_Parameter(Parameter_Name As String, Parameter_Value As String)
        cmd.Parameters.AddWithValue(Parameter_Name, If(Parameter_Value, ""))
    End Sub

    ''' <summary>
    ''' Expects Entry_Date, Deducted_USD, Deducted_Gold, G_Amount_Deducted, Source, Invoice_ID,
    ''' Total_CASH_MAIN and Total_Cash_Secondary to be set before the call. Entry_Date is the key
    ''' that finds this voucher's payment detail rows and bank history rows.
    ''' </summary>
    Sub Save_Payment()
        Try

            ' Clearing the field first means the Catch block's IsNot Nothing test can only roll
            ' back a transaction that this call began, even when Open or BeginTransaction throws.
            transaction = Nothing
            ' Reopening gives BeginTransaction a connection with no pending transaction, because
            ' SqlConnection refuses parallel transactions.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()
            transaction = con.BeginTransaction()
            ' Reset here, so that after the call "1" can only mean that this attempt failed.
            Transaction_Failed = "0"
            ' An empty warehouse choice falls back to the main form's default, so the statement
            ' rows and the Setup_Warehouses lookup below always get a warehouse name.
            If CB_Warehouse.Text = "" Then
                CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
            End If


            'Update Balance==============================================================================================================================================================
            sql = " Select account_balance,account_balance_Gold from Clients where ID=@C_ID "
            ' Reads the balances inside the transaction, so the before and after values written
            ' below derive from one consistent read.
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@C_ID", T_C_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim t_Account_DT As New DataTable
            ' Once a transaction is pending on the connection, SqlClient throws for any command
            ' that is not enlisted in it. That is why every command in this method sets
            ' cmd.Transaction before it runs.
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(t_Account_DT)
            ' Rows(0) throws when no client has that ID, and the outer Catch then rolls everything
            ' back. Balance_Before takes the value through the text box, so it holds the text form
            ' of the stored number.
            T_Account_USD.Text = t_Account_DT.Rows(0).ItemArray(0)
            Balance_Before = T_Account_USD.Text

            T_Account_995.Text = t_Account_DT.Rows(0).ItemArray(1)
            Balance_Before_Gold = T_Account_995.Text

            'Get New Receipt ID
            sql = "Insert into Client_Payment_Ref_Number (Dummy_Field)
values ('') ; SELECT SCOPE_IDENTITY()"
            ' Inserting a dummy row and returning SCOPE_IDENTITY yields a number unique to this
            ' insert, even when several users save at once. The insert sits inside the
            ' transaction, so a failed save also undoes the allocation.
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction

            ' ExecuteScalar returns the identity as a Decimal, which becomes plain digit text such
            ' as "125" in the box that later parameters read from.
            T_Receipt_Number.Text = cmd.ExecuteScalar()
            ' The two statements differ only in whether I_ID is set. Without an invoice, the rows
            ' keep their existing I_ID even though @I_ID is still added below.
            If Invoice_ID <> "" Then
                sql = "Update Client_Payment_Details set  Remarks=@Remarks" &
",warehouse=@Warehouse ,Modified_By =@Modified_By, I_ID=@I_ID, Payment_Source=@Payment_Source" &
",Receipt_Number =@Receipt_Number where entry_date =@Entry_Date"
            Else
                sql = "Update Client_Payment_Details set  Remarks=@Remarks" &
",warehouse=@Warehouse ,Modified_By =@Modified_By, Payment_Source=@Payment_Source" &
",Receipt_Number =@Receipt_Number where entry_date =@Entry_Date"
            End If

            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Remarks", T_Remarks.Text)
            Add_Parameter("@Warehouse", CB_Warehouse.Text)
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@I_ID", Invoice_ID)
            Add_Parameter("@Payment_Source", Source)
            Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
            Add_Parameter("@Entry_Date", Entry_Date)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Receipts reduce the client's USD balance. For example, Balance_Before "1500" and
            ' Deducted_USD "320.456" give 1179.544, which is stored as 1179.54 after rounding to
            ' two decimals.
            T_Account_USD.Text = Balance_Before - Deducted_USD
            T_Account_USD.Text = Math.Round(CDbl(T_Account_USD.Text), 2)
            Dim G_amount_Ded As String
            ' A non-empty G_Amount_Deducted takes precedence over Deducted_Gold. The chosen value
            ' is used both for the balance and for the statement's Credit_Grams.
            If G_Amount_Deducted <> "" Then
                G_amount_Ded = G_Amount_Deducted
            Else
                G_amount_Ded = Deducted_Gold
            End If
            ' Gold is kept to three decimals. For example, 50 - 12.3456 = 37.6544, which becomes
            ' 37.654.
            T_Account_995.Text = Balance_Before_Gold - G_amount_Ded
            T_Account_995.Text = Math.Round(CDbl(T_Account_995.Text), 3)
            Dim Statement_Remarks As String
            ' Builds a statement remark that includes the cash, cheque and gold totals, so the
            ' client statement shows how the receipt was split.
            Statement_Remarks = T_Remarks.Text & " - Total Cash:" & T_Total.Text & " - Total Cheques" & T_Total_Cheques.Text
            Statement_Remarks = Statement_Remarks & " - Total Gold" & T_Total_Gold.Text
            ' Debit is fixed at 0 and Credit carries the USD amount. Reference is 'Receipt
            ' Voucher' and Priority is 3. R_ID ties the line to the receipt number, and Entry_date
            ' comes from the date picker text rather than the Entry_Date field.
            sql = " Insert Into Client_Statement " &
         "( Warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams) values (@Warehouse,@Remarks,@Entry_Date" &
         ",'" & "0" & "',@Credit,@Balance_Before,@Balance_After" &
         ",'" & "Receipt Voucher" & "',@C_ID,@R_ID,'" & "3" & "','" & "0" & "',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Warehouse", CB_Warehouse.Text)
            Add_Parameter("@Remarks", Statement_Remarks)
            Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
            Add_Parameter("@Credit", Deducted_USD)
            Add_Parameter("@Balance_Before", Balance_Before)
            Add_Parameter("@Balance_After", T_Account_USD.Text)
            Add_Parameter("@C_ID", T_C_ID.Text)
            Add_Parameter("@R_ID", T_Receipt_Number.Text)
            Add_Parameter("@Credit_Grams", G_amount_Ded)
            Add_Parameter("@Balance_Before_Grams", Balance_Before_Gold)
            Add_Parameter("@Balance_After_Grams", T_Account_995.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Writes the rounded balances computed above back to the client. Last_Transaction_Date
            ' is sent as the culture-formatted text of Now, not as a typed date.
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,
            account_balance = @Account_Balance
            ,account_balance_Gold =@Account_Balance_Gold  where id= @C_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Last_Transaction_Date", CStr(Now()))
            Add_Parameter("@Account_Balance", T_Account_USD.Text)
            Add_Parameter("@Account_Balance_Gold", T_Account_995.Text)
            Add_Parameter("@C_ID", T_C_ID.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Only rows stamped with this receipt number by the earlier update match. This query
            ' must therefore come after that update, and it sees the change because it runs in the
            ' same transaction.
            sql = "select sum(total_amount) from Client_Payment_Details 
            where receipt_number =@Receipt_Number
            and payment_type='CREDIT CARD' and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            ' Values are read back through the DG_Drop grid. SUM over no credit card rows yields
            ' NULL, which arrives as DBNull with empty ToString text and is turned into "0" on the
            ' next line.
            DG_Drop.DataSource = DT
            Total_Visa = DG_Drop.Item(0, 0).Value.ToString
            If Total_Visa = "" Then Total_Visa = "0"
            'Update Funds(Special for Four_Fund Receipt voucher)===========================================================================================================================
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
                Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary
            from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            ' Grid column indexes follow the SELECT column order, so reordering the selected
            ' columns silently shifts every value below.
            DG_Drop.DataSource = dt4
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_18K = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Cashier_Usd_Before = DG_Drop.Item(5, 0).Value.ToString
            ' Card payments are not added to the cashier's cash. For example, 5000 + 1200 cash -
            ' 200 card = 6000.
            Cashier_Usd_After = CDbl(Cashier_Usd_Before) + T_Total.Text - Total_Visa
            Safe_Cheques_Before = DG_Drop.Item(6, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
            Safe_Gold_22K = DG_Drop.Item(8, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(9, 0).Value.ToString
            Safe_Secondary = DG_Drop.Item(10, 0).Value.ToString

            Dim Gold_995_18K_Ratio_Result As String
            Dim Gold_995_21K_Ratio_Result As String
            ' Scales 995-fineness grams to an equal weight of pure gold at 750 (18K) or 875 (21K)
            ' fineness. For example, 10 g gives 10*995/750 = 13.27 and 10*995/875 = 11.37.
            Gold_995_18K_Ratio_Result = Math.Round(T_Total_Gold.Text * 995 / 750, 2)
            Gold_995_21K_Ratio_Result = Math.Round(T_Total_Gold.Text * 995 / 875, 2)
            ' Exactly one safe account receives the gold. With neither box ticked, the raw 995
            ' weight is added. The 18K box is tested first, so it wins when both are ticked.
            ' Safe_Gold_Before and Safe_Gold_After record the chosen account for the gold fund
            ' statement written later.
            If CB_Add_To_18K_Gold_Funds.Checked = False And CB_Add_To_21K_Gold_Funds.Checked = False Then
                Safe_Gold_Before = Safe_Gold_995
                Safe_Gold_After = CDbl(Safe_Gold_995) + T_Total_Gold.Text
                Safe_Gold_995 = Safe_Gold_After
            ElseIf CB_Add_To_18K_Gold_Funds.Checked = True Then
                Safe_Gold_Before = Safe_Gold_18K
                Safe_Gold_After = CDbl(Safe_Gold_18K) + Gold_995_18K_Ratio_Result
                Safe_Gold_18K = Safe_Gold_After

            ElseIf CB_Add_To_21K_Gold_Funds.Checked = True Then
                Safe_Gold_Before = Safe_Gold_21K
                Safe_Gold_After = CDbl(Safe_Gold_21K) + Gold_995_21K_Ratio_Result
                Safe_Gold_21K = Safe_Gold_After
            End If


            ' Cheques are added to the cashier only, so the safe cheque total is carried forward
            ' unchanged.
            Safe_Cheques_After = Safe_Cheques_Before
            Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + T_Total_Cheques.Text
            ' The new snapshot copies every column that this voucher does not touch from the row
            ' just read, including Safe_Usd, so that totals carry forward. Last_Modified takes
            ' Entry_Date.
            sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, 
            Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, 
                Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
         @Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,
         @Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,
         @Modified_By)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Safe_Usd", Safe_Usd_Before)
            Add_Parameter("@Safe_Secondary", Safe_Secondary)
            Add_Parameter("@Safe_Gold_18K", Safe_Gold_18K)
            Add_Parameter("@Safe_Gold_21K", Safe_Gold_21K)
            Add_Parameter("@Safe_Gold_14K", Safe_Gold_14K)
            Add_Parameter("@Safe_Gold_24K", Safe_Gold_24K)
            Add_Parameter("@Safe_Gold_22K", Safe_Gold_22K)
            Add_Parameter("@Safe_Gold_995", Safe_Gold_995)
            Add_Parameter("@Cashier_Usd", Cashier_Usd_After)
            Add_Parameter("@Safe_Cheques", Safe_Cheques_After)
            Add_Parameter("@Cashier_Cheques", Cashier_Cheques_After)
            Add_Parameter("@Last_Modified", Entry_Date)
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            'Update Warehouse Funds
            If CB_Warehouse.Text = "" Then
                CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
            End If

            ' Any failure in this block, not only a missing warehouse, shows this message and is
            ' then rethrown. The outer Catch therefore still rolls back and shows its own failure
            ' message.
            Try
                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary 
                from Setup_Warehouses
                where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt6 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt6)
                ' Rows(0) throws when no undeleted warehouse has that name, and that exception
                ' reaches the Catch below.
                WH_ID = dt6.Rows(0).ItemArray(0)
                WH_Account_USD_Before = dt6.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = dt6.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = dt6.Rows(0).ItemArray(3)
                ' With the setting at "0", all cash goes to the USD account. That cash is the
                ' deducted USD minus card and cheques: for example, 1500 - 200 - 300 = 1000 to
                ' USD, and 300 to cheques.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim = "0" Then
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + Deducted_USD - Total_Visa - T_Total_Cheques.Text
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + T_Total_Cheques.Text
                    ' A cash line is written only when the cash part is non-zero, but the account
                    ' update below runs either way.
                    If Deducted_USD - Total_Visa - T_Total_Cheques.Text <> 0 Then
                        Dim T_Total_CASH As String
                        T_Total_CASH = Deducted_USD - Total_Visa - T_Total_Cheques.Text
                        sql = " Insert Into Warehouse_Fund_Statement " &
                             "(Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date" &
                             ",@Debit" &
                               ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "MONEY" & "',@Notes,'" & "3" & "')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                        Add_Parameter("@Remarks", T_Remarks.Text)
                        Add_Parameter("@WH_ID", WH_ID)
                        ' Apostrophes in the client name are replaced by spaces before the name is
                        ' stored.
                        Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                        Add_Parameter("@Entry_Date", Entry_Date)
                        Add_Parameter("@Debit", T_Total_CASH)
                        Add_Parameter("@Balance_Before", WH_Account_USD_Before)
                        Add_Parameter("@Balance_After", WH_Account_USD_After)
                        Add_Parameter("@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' This is a text comparison, so only the exact text "0" skips the cheque line,
                    ' while "0.00" would still write one.
                    If T_Total_Cheques.Text <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement " &
                             "(Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date" &
                             ",@Debit" &
                         ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "CHEQUES" & "',@Notes,'" & "3" & "')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                        Add_Parameter("@Remarks", T_Remarks.Text)
                        Add_Parameter("@WH_ID", WH_ID)
                        Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                        Add_Parameter("@Entry_Date", Entry_Date)
                        Add_Parameter("@Debit", T_Total_Cheques.Text)
                        Add_Parameter("@Balance_Before", WH_Account_Cheques_Before)
                        Add_Parameter("@Balance_After", WH_Account_Cheques_After)
                        Add_Parameter("@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' Account_Secondary is left untouched in this mode.
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD,Account_Cheques=@Account_Cheques" &
                " where id =@WH_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Account_USD", WH_Account_USD_After)
                    Add_Parameter("@Account_Cheques", WH_Account_Cheques_After)
                    Add_Parameter("@WH_ID", WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    ' In this mode, cash is split into Total_CASH_MAIN and Total_Cash_Secondary,
                    ' and each goes to its own account with its own statement line. Deducted_USD
                    ' and Total_Visa play no part here.
                    WH_Account_Sec_After = CDbl(WH_Account_Sec_Before) + Total_Cash_Secondary
                    WH_Account_USD_After = CDbl(WH_Account_USD_Before) + Total_CASH_MAIN
                    WH_Account_Cheques_After = CDbl(WH_Account_Cheques_Before) + T_Total_Cheques.Text
                    If Total_CASH_MAIN <> 0 Then

                        sql = " Insert Into Warehouse_Fund_Statement " &
                             "(Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date" &
                             ",@Debit" &
                               ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "MONEY" & "',@Notes,'" & "3" & "')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                        Add_Parameter("@Remarks", T_Remarks.Text)
                        Add_Parameter("@WH_ID", WH_ID)
                        Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                        Add_Parameter("@Entry_Date", Entry_Date)
                        Add_Parameter("@Debit", Total_CASH_MAIN)
                        Add_Parameter("@Balance_Before", WH_Account_USD_Before)
                        Add_Parameter("@Balance_After", WH_Account_USD_After)
                        Add_Parameter("@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' The secondary-currency line is tagged 'MONEY SECONDARY' and uses the
                    ' secondary account's before and after values.
                    If Total_Cash_Secondary <> 0 Then
                        sql = " Insert Into Warehouse_Fund_Statement " &
                            "( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date" &
                            ",@Debit" &
                              ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "MONEY SECONDARY" & "',@Notes,'" & "3" & "')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                        Add_Parameter("@Remarks", T_Remarks.Text)
                        Add_Parameter("@WH_ID", WH_ID)
                        Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                        Add_Parameter("@Entry_Date", Entry_Date)
                        Add_Parameter("@Debit", Total_Cash_Secondary)
                        Add_Parameter("@Balance_Before", WH_Account_Sec_Before)
                        Add_Parameter("@Balance_After", WH_Account_Sec_After)
                        Add_Parameter("@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If T_Total_Cheques.Text <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement " &
                          "(Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date" &
                         ",@Debit" &
                        ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "CHEQUES" & "',@Notes,'" & "3" & "')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                        Add_Parameter("@Remarks", T_Remarks.Text)
                        Add_Parameter("@WH_ID", WH_ID)
                        Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                        Add_Parameter("@Entry_Date", Entry_Date)
                        Add_Parameter("@Debit", T_Total_Cheques.Text)
                        Add_Parameter("@Balance_Before", WH_Account_Cheques_Before)
                        Add_Parameter("@Balance_After", WH_Account_Cheques_After)
                        Add_Parameter("@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' Updates all three warehouse accounts at once. A part that was zero is
                    ' written back with its unchanged value.
                    sql = "Update Setup_Warehouses set
Account_USD=@Account_USD,
Account_Secondary=@Account_Secondary,
Account_Cheques=@Account_Cheques 
where id =@WH_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Account_USD", WH_Account_USD_After)
                    Add_Parameter("@Account_Secondary", WH_Account_Sec_After)
                    Add_Parameter("@Account_Cheques", WH_Account_Cheques_After)
                    Add_Parameter("@WH_ID", WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory")
                Throw
            End Try

            'Enter Statement for CASH payment
            If T_Total.Text - Total_Visa <> 0 Then
                Dim Deducted_USD_Funds As String
                Deducted_USD_Funds = T_Total.Text - Total_Visa
                sql = " Insert Into Fund_Statement " &
       "( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date" &
        ",@Debit" &
       ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "MONEY" & "',@Notes,'" & "3" & "')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Parameter("@Remarks", T_Remarks.Text)
                Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Debit", Deducted_USD_Funds)
                Add_Parameter("@Balance_Before", Cashier_Usd_Before)
                Add_Parameter("@Balance_After", Cashier_Usd_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            'Enter Statement for CHEQUES payment
            If T_Total_Cheques.Text <> "0" Then
                sql = " Insert Into Fund_Statement " &
       "( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date" &
        ",@Debit" &
   ",'" & "0" & "',@Balance_Before,@Balance_After,'" & "Cashier" & "','" & "Client RV" & "',N'" & "CHEQUES" & "',@Notes,'" & "3" & "')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Parameter("@Remarks", T_Remarks.Text)
                Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Debit", T_Total_Cheques.Text)
                Add_Parameter("@Balance_Before", Cashier_Cheques_Before)
                Add_Parameter("@Balance_After", Cashier_Cheques_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            'Enter Statement for GOLD payments
            If T_Total_Gold.Text <> "0" Then
                If CB_Add_To_18K_Gold_Funds.Checked = False And CB_Add_To_21K_Gold_Funds.Checked = False Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,
                        Debit,Credit,
                            balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date,
                  @Debit_995,'" & "0" & "',
                  @Balance_Before,@Balance_After,
                  '" & "Safe" & "','" & "Client RV" & "',N'" & "GOLD 995" & "',@Notes,'" & "3" & "')"
                ElseIf CB_Add_To_18K_Gold_Funds.Checked = True Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,
                        Debit,Credit,
                            balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date,
                  @Debit_18K,'" & "0" & "',
                  @Balance_Before,@Balance_After,
                  '" & "Safe" & "','" & "Client RV" & "',N'" & "GOLD 18K" & "',@Notes,'" & "3" & "')"
                ElseIf CB_Add_To_21K_Gold_Funds.Checked = True Then

                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,
                        Debit,Credit,
                            balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date,
                  @Debit_21K,'" & "0" & "',
                  @Balance_Before,@Balance_After,
                  '" & "Safe" & "','" & "Client RV" & "',N'" & "GOLD 21K" & "',@Notes,'" & "3" & "')"
                End If

                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Parameter("@Remarks", T_Remarks.Text)
                Add_Parameter("@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Debit_995", T_Total_Gold.Text)
                Add_Parameter("@Debit_18K", Gold_995_18K_Ratio_Result)
                Add_Parameter("@Debit_21K", Gold_995_21K_Ratio_Result)
                Add_Parameter("@Balance_Before", Safe_Gold_Before)
                Add_Parameter("@Balance_After", Safe_Gold_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' Every Bank_History row with this Entry_Date gets the receipt number.
            sql = "Update Bank_History set R_ID = @R_ID where " &
                  "entry_date=@Entry_Date"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@R_ID", T_Receipt_Number.Text)
            Add_Parameter("@Entry_Date", Entry_Date)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Flags the linked order as paid only when the voucher came from an invoice.
            If Invoice_ID <> "" Then
                sql = "Update Order_Main set payment_Flag='1' where I_ID =@I_ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@I_ID", Invoice_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            ' Nothing is committed until every statement above has succeeded. save = 1 is the
            ' success signal the caller can read.
            transaction.Commit()
            save = 1
        Catch ex As Exception
            ' Undoes the receipt number, statements, balances and Funds row together.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If


            If con.State = ConnectionState.Open Then con.Close()

            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            ' Shows the save-and-close button after a failure.
            B_Save_Close.Visible = True
        Finally
            ' Runs on both success and failure, so the shared connection is never left open after
            ' this method.
            If con.State = ConnectionState.Open Then con.Close()

        End Try
    End Sub
End Class
