''' <summary>
''' Records a payment voucher that takes money off an other-account's balance (the Other_Accounts
''' row whose ID is in T_S_ID), paid in cash or cheque from the cashier, the safe or a bank account,
''' and can then print it. A line added through B_Add is written at once to Expense_Payment_Details
''' with receipt number '0', grouped by the Entry_Date text and Counter. load_grid reloads those
''' lines and recomputes the cash, cheque and total figures. Saving runs Save_Payment in one
''' transaction: it draws a receipt number, stamps it on the grouped lines, debits the account, and
''' writes warehouse and fund statements and, for the safe or the cashier, a new funds row.
''' Print_Receipt then refills the Z_Receipt tables for this Counter and prints from them. RECEIVER,
''' read in Load, chooses between entering a new voucher ("NEW") and reprinting a saved one
''' ("PRINT"), and every method works through the one connection and the shared sql, cmd and adp
''' fields.
''' </summary>
Public Class Frm_Accounts_Other_Payment

    ''' <summary>
    ''' Shared by every query method in the form; each method builds sql, cmd and adp again before
    ''' use, so a value left here by one call is not relied on by the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load from the first appSettings entry. Save_Payment, the line add and the
    ''' line delete hold it open across a transaction; the other methods open and close it around a
    ''' single query.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim temp As Double

    ''' <summary>
    ''' Stays 0 until Save_Payment commits, or is set to 1 when the form opens in "PRINT" mode;
    ''' FormClosing refuses to close while it is not 1 and the grid holds lines.
    ''' </summary>
    Dim save As Integer
    ''' <summary>
    ''' For a new voucher this is the load time as text. Every line B_Add inserts carries it, and
    ''' load_grid and Save_Payment find the voucher's lines by it, because until the save those
    ''' lines all have receipt number '0'.
    ''' </summary>
    Dim Entry_Date As String
    ''' <summary>
    ''' Set by RB_Load_Source to "Cashier", "Safe" or "Bank Account"; it is written on each line and
    ''' decides which funds columns Save_Payment changes. A "Bank Account" source gets no funds row
    ''' at all.
    ''' </summary>
    Dim Source As String
    Dim Invoice_txt_G As String
    ''' <summary>
    ''' Both filled from the selected warehouse's Setup_warehouses row by
    ''' CB_Warehouse_SelectedIndexChanged.
    ''' </summary>
    Dim Default_Rate As String
    Dim Currency_Label As String

    ''' <summary>
    ''' Read in Load and in Save_Payment. "Secondary" locks the main-currency amount, forces the
    ''' safe as source, and makes Save_Payment convert Deducted_USD by the rate and take it from
    ''' Safe_Secondary instead of Safe_Usd.
    ''' </summary>
    Public Default_Currency As String
    Public A_ID As String
    Public Safe_Secondary_After As String
    Public Type, Safe_Cheques_Before, Cashier_Cheques_Before, Safe_Secondary, Safe_Cheques_After, Cashier_Cheques_After As String
    ''' <summary>
    ''' load_grid sets Deducted_USD to the sum of every line's Total_Amount. In "Secondary" mode
    ''' Save_Payment converts it in place, so Print_Receipt prints the converted figure.
    ''' Deducted_Gold is only ever reset to "0".
    ''' </summary>
    Public Deducted_Gold, Deducted_USD As String
    Public Safe_Usd_Before, Safe_Gold_Balance_18K, Safe_Gold_Balance_21K, Safe_Gold_Balance_24K, Safe_Gold_Balance_995, Safe_Gold_Balance_22K, Safe_Gold_Balance_14K, Cashier_Usd_Before As String
    Public Safe_Usd_After, Safe_Gold_After, Cashier_Usd_After As String
    ''' <summary>
    ''' "NEW" or "PRINT"; Load, load_grid, B_Add and the save button read it. A "PRINT" voucher is
    ''' looked up by the receipt number already in T_Receipt_Number.
    ''' </summary>
    Public RECEIVER As String
    Public MOF, Invoice_txt, Mobile, Address As String
    Public Balance_Before, Balance_Before_Gold As String

    ''' <summary>
    ''' Converted_Amount is one line's total in the main currency, built by B_Add. A_Balance_Before
    ''' and A_Balance_After hold a bank account's balance around a change made by adding or deleting
    ''' a bank-account line.
    ''' </summary>
    Public Converted_Amount, A_Balance_Before, A_Balance_After As String
    ''' <summary>
    ''' Load adds one USD entry; Print_Receipt passes currencies(0) to ToWord for the amount in
    ''' words.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)
    Dim WH_ID As String
    Dim WH_Account_USD_Before As String
    Dim WH_Account_USD_After As String
    Dim WH_Account_Cheques_Before As String
    Dim WH_Account_Cheques_After As String
    ''' <summary>
    ''' Raw main and secondary cash amounts, summed by load_grid over cash lines whose source is not
    ''' a bank account. Save_Payment uses them only when warehouse funds keep the secondary currency
    ''' apart.
    ''' </summary>
    Dim Total_CASH_MAIN As String
    Dim Total_Cash_Secondary As String

    ''' <summary>
    ''' Shared by Save_Payment and the add and delete handlers. Transaction_Failed is "1" after a
    ''' caught failure, and callers test it before they reload the grid or go on to print.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction = Nothing
    Dim Transaction_Failed As String = "0"

    Dim WH_Account_Sec_Before As String
    Dim WH_Account_Sec_After As String

    Private Sub T_AMOUNT_usd_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_usd.TextChanged
    End Sub

    ''' <summary>
    ''' Looks up the chosen warehouse's own rate and currency label and sets the rate field and
    ''' amount boxes from them. The query runs only once DisplayMember is set, which Load does
    ''' straight after binding DataSource.
    ''' </summary>
    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged
        If CB_Warehouse.DisplayMember <> "" Then
            sql = " select Default_Rate,Currency_Label FROM Setup_warehouses Where Delete_Flag='0' and Warehouse=@Warehouse  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' Expects one active warehouse with this name; if there is none, Rows(0) raises an
            ' error that this handler does not catch.
            Default_Rate = dt.Rows(0)("Default_Rate").ToString
            Currency_Label = dt.Rows(0)("Currency_Label").ToString

            ' Default_Rate is text compared with the number 1, so VB converts it to a number. Any
            ' other rate replaces the global rate and label and locks the main-currency amount, so
            ' for example a rate of 89500 is shown and only the secondary box takes input.
            If Default_Rate <> 1 Then
                T_Exchange_Rate.Text = Default_Rate
                L_Secondary_Currency.Text = Currency_Label
                L_Main_Currency.Enabled = False
                T_AMOUNT_usd.Enabled = False

            Else
                ' A warehouse rate of exactly 1 falls back to Frm_Main's label and buy rate. The
                ' main amount box reopens unless the voucher is kept in the secondary currency.
                L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
                T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy
                L_Main_Currency.Enabled = True
                T_AMOUNT_usd.Enabled = (Default_Currency <> "Secondary")

            End If

        End If
    End Sub

    Private Sub Frm_Accounts_Expense_Payment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A grid count of 1 is treated throughout the form as no lines. Closing with lines but no
        ' save is cancelled, because unsaved lines stay in Expense_Payment_Details with receipt
        ' number '0'.
        If save <> 1 And DG_PMT.RowCount <> 1 Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save before closing", MsgBoxStyle.Information, "")
            e.Cancel = True

        End If

    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    Private Sub Frm_Accounts_Expense_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Apply translations based on the selected language
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ' Apply saved form and control layouts
        ControlCustomizer.LayoutConfigFromMain(Me)
        ' Apply hover translation specifically
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        ' The connection has to exist before load_drop_down_lists and the warehouse binding
        ' further down, because both of them query through it.
        save = 0
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' ToWord in Print_Receipt reads currencies(0), so this entry has to be added before any
        ' print.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))

        ' The global buy rate is only the starting value; the warehouse binding below can replace
        ' it through CB_Warehouse_SelectedIndexChanged.
        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy

        If Frm_Main.Override_Exchange_Rate = "1" Then

            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True
        End If

        If Frm_Main.Print_RV_A4.Trim = "1" Then
            CB_Print_A4.Checked = True
        Else
            CB_Print_A4.Checked = False

        End If

        ' With the secondary-currency feature off, the rate and secondary amount are hidden. The
        ' same test at the next block repeats the hiding after the labels are set.
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            L_Exchange_Rate.Visible = False
            T_Exchange_Rate.Visible = False
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False

        End If

        ' A secondary-currency voucher takes no main-currency amount and must come from the safe,
        ' so the cashier choice is locked out. The Rep_Funds and simplify settings further down
        ' can still check RB_Cashier.
        If Default_Currency = "Secondary" Then
            T_AMOUNT_usd.Enabled = False
            RB_Safe.Checked = True
            RB_Cashier.Enabled = False
        End If

        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
        L_Main_Currency.Text = Frm_Main.Main_Currency_Label

        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            ' Hide Label and TextBox if Frm_Main.Secondary_Currency_Feature is not "1"
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False

        End If

        Me.L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label

        load_drop_down_lists()

        ' With Rep_Funds "OFF" the source is fixed to the cashier and the account balance is
        ' hidden.
        If Not (Frm_Main.Rep_Funds = "OFF") Then
            GB_Payment_Source.Enabled = True
        Else
            GB_Payment_Source.Enabled = False
            RB_Cashier.Checked = True
            T_Account_USD.Visible = False
            L_Balance_USD.Visible = False
        End If

        ' For a new voucher Balance_Before first takes whatever T_Account_USD holds at load;
        ' Save_Payment later replaces it with the balance read from Other_Accounts.
        If RECEIVER = "NEW" Then
            Entry_Date = Now
            Balance_Before = T_Account_USD.Text

        ElseIf RECEIVER = "PRINT" Then
            ' A reprint prints the voucher's date, which its look-up put in DTP_Entry_Date.
            Entry_Date = DTP_Entry_Date.Text
            ' A reprint counts as already saved, so it can close freely. Adding and editing lines
            ' are blocked, and the grid is filled from the receipt number.
            save = 1
            B_Add.Enabled = False
            DG_PMT.Enabled = False
            load_grid()

        End If

        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' CB_Warehouse.Enabled is decided again at the end of Load from Gen_Update_Warehouse
        ' alone. Because that later result is the one that stands, the Dynamic_Warehouse case here
        ' does not carry over.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' The binding has to come after con is created. Setting Text to the default warehouse
        ' picks that item, which can run CB_Warehouse_SelectedIndexChanged and replace the rate
        ' set above.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString()
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' With approval switched on, a non-admin cannot save until Check_Manager_Access accepts a
        ' manager's access code and enables B_Save_Close.
        If Frm_Main.RV_PV_Approval = "1" And Frm_Main.User_Profile <> "Admin" Then
            P_Manager.Visible = True
            B_Save_Close.Enabled = False

        Else
            P_Manager.Visible = False
            B_Save_Close.Enabled = True

        End If

        ' The simplified screen hides the bank-account, source, barcode and manager panels and
        ' fixes the source to the cashier. It does not re-enable B_Save_Close if the approval step
        ' above disabled it.
        If Frm_Main.Simplify_Cash_RV_PV_Screens.Trim = "1" Then
            P_Bank_Account.Visible = False
            GB_Payment_Source.Visible = False
            RB_Cashier.Checked = True
            P_Barcode.Visible = False
            P_Manager.Visible = False

        End If

        If Frm_Main.Print_Payment_Voucher = "1" Then
            CB_Print_Receipt.Checked = True
        Else
            CB_Print_Receipt.Checked = False

        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Turns the grouped lines into one saved voucher in a single transaction: it reads the account
    ''' balance, draws a receipt number, stamps the lines, writes the account statement and balance,
    ''' then the warehouse funds, a new funds row and fund statements. A failure rolls everything
    ''' back, sets Transaction_Failed to "1" and shows the save button again.
    ''' </summary>
    Public Sub Save_Payment()
        Try
            ' State 1 is ConnectionState.Open. A connection left open elsewhere is closed first,
            ' so Open and BeginTransaction start fresh.
            If con.State = 1 Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            sql = " Select account_balance from Other_Accounts where ID=@S_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt = New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            ' The account must exist, because Rows(0) on an empty result raises an error that
            ' rolls back the whole save. The read runs inside the transaction like every later
            ' step.
            Balance_Before = dt.Rows(0).ItemArray(0)

            ' The voucher number is the identity of a fresh row in Expense_Payment_Ref_Number.
            ' SCOPE_IDENTITY returns the id inserted by this batch, so two saves never share a
            ' number.
            sql = "Insert into Expense_Payment_Ref_Number (Dummy_Field)
values ('') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Transaction = transaction
            T_Receipt_Number.Text = cmd.ExecuteScalar()
            ' Matches the voucher's lines by Entry_Date alone and gives them the receipt number,
            ' source, remarks and warehouse. After this step load_grid in "PRINT" mode finds them
            ' by Receipt_Number.
            sql = "Update Expense_Payment_Details set Remarks=@Remarks,warehouse=@Warehouse ,  Modified_By ='" & Frm_Login.T_USER.Text.ToUpper & "',Payment_Source='" & Source & "',Receipt_Number ='" & T_Receipt_Number.Text & "' where entry_date ='" & Entry_Date & "'"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Converts the total into the secondary currency before it is debited. With
            ' Currency_Control "Multiply" and a rate of 2, a Deducted_USD of 150 becomes 300;
            ' otherwise it is divided, giving 75.
            If Default_Currency = "Secondary" Then
                If Frm_Main.Currency_Control = "Multiply" Then
                    Deducted_USD = Deducted_USD * T_Exchange_Rate.Text
                Else
                    Deducted_USD = Deducted_USD / T_Exchange_Rate.Text
                End If

            End If
            ' A balance of 1000 less 150 gives 850, rounded to 2 places and kept in T_Account_USD.
            ' That text becomes balance_after here, the new account_balance below, and the
            ' Balance_USD Print_Receipt writes.
            T_Account_USD.Text = Balance_Before - Deducted_USD
            T_Account_USD.Text = Math.Round(CDbl(T_Account_USD.Text), 2)
            Dim the_remarks As String = T_Remarks.Text + " - Total Cash:" & T_Total_USD.Text & " - Total Cheques" & T_Total_Cheque.Text
            ' One debit line for the whole voucher, with the receipt number as R_ID. The remarks
            ' carry the cash and cheque totals from load_grid.
            sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority) values (@Remarks,N'" & Now & "',N'" & Deducted_USD & "','0','" & Balance_Before & "','" & T_Account_USD.Text & "','Payment Voucher',@S_ID,'" & T_Receipt_Number.Text & "','3')"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", the_remarks)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            sql = "Update Other_Accounts set account_balance ='" & T_Account_USD.Text & "' where id= @S_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text.ToString)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Only the first row, the one with the highest ID, is used. The columns are read by
            ' position through DG_TEMP, so indexes 0 to 10 below must keep this select list's
            ' order.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, 
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary  from Funds order by ID desc"
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 = New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            DG_TEMP.DataSource = dt1
            Safe_Usd_Before = DG_TEMP.Item(0, 0).Value.ToString
            Safe_Gold_Balance_18K = DG_TEMP.Item(1, 0).Value.ToString
            Safe_Gold_Balance_21K = DG_TEMP.Item(2, 0).Value.ToString
            Safe_Gold_Balance_14K = DG_TEMP.Item(3, 0).Value.ToString
            Safe_Gold_Balance_24K = DG_TEMP.Item(4, 0).Value.ToString
            Cashier_Usd_Before = DG_TEMP.Item(5, 0).Value.ToString
            Safe_Cheques_Before = DG_TEMP.Item(6, 0).Value.ToString
            Cashier_Cheques_Before = DG_TEMP.Item(7, 0).Value.ToString
            Safe_Gold_Balance_22K = DG_TEMP.Item(8, 0).Value.ToString
            Safe_Gold_Balance_995 = DG_TEMP.Item(9, 0).Value.ToString
            Safe_Secondary = DG_TEMP.Item(10, 0).Value.ToString
            ' The cash total normally comes off Safe_Usd; in secondary mode Safe_Usd is left as it
            ' was and the converted Deducted_USD comes off Safe_Secondary. For example, a safe
            ' secondary of 1000 less 300 gives 700.
            If Default_Currency <> "Secondary" Then
                Safe_Usd_After = Safe_Usd_Before - T_Total_USD.Text
                Safe_Secondary_After = Safe_Secondary
            Else
                Safe_Usd_After = Safe_Usd_Before
                Safe_Secondary_After = Safe_Secondary - Deducted_USD
            End If
            ' Both the cashier and safe after-values are computed whatever the source. The Source
            ' branch below picks which ones go into the new funds row; the other side keeps its
            ' before-values.
            Cashier_Usd_After = Cashier_Usd_Before - T_Total_USD.Text
            ' The 995 gold figure passes through unchanged, so no gold balance is altered by this
            ' voucher.
            Safe_Gold_After = Safe_Gold_Balance_995
            Safe_Cheques_After = Safe_Cheques_Before - T_Total_Cheque.Text
            Cashier_Cheques_After = Cashier_Cheques_Before - T_Total_Cheque.Text
            ' An empty warehouse falls back to the default warehouse, so the lookup below has a
            ' name to match.
            If CB_Warehouse.Text = "" Then
                CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
            End If
            ' Errors in the warehouse block, including a warehouse name with no matching row, are
            ' caught here and shown as "Warehouse is Mandatory". The outer save then goes on to
            ' the funds steps and the commit.
            Try

                sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt2 = New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                WH_ID = dt2.Rows(0).ItemArray(0)
                WH_Account_USD_Before = dt2.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = dt2.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = dt2.Rows(0).ItemArray(3)

                ' In the "0" mode one main-currency account takes the whole cash total, e.g. an
                ' Account_USD of 500 less T_Total_USD 100 leaves 400, and the cheque account takes
                ' T_Total_Cheque.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim = "0" Then

                    WH_Account_USD_After = WH_Account_USD_Before - T_Total_USD.Text
                    WH_Account_Cheques_After = WH_Account_Cheques_Before - T_Total_Cheque.Text

                    ' The totals are compared as text. load_grid leaves them at "0" when the
                    ' voucher has no line of that kind, so no statement line is written for that
                    ' kind.
                    If T_Total_USD.Text <> "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,N'" & WH_ID & "',@Name,N'" & Now & "','0','" & T_Total_USD.Text & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Expense Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If T_Total_Cheque.Text <> "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,N'" & WH_ID & "',@Name,N'" & Now & "','0','" & T_Total_Cheque.Text & "','" & WH_Account_Cheques_Before & "','" & WH_Account_Cheques_After & "','Cashier','Expense Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "', Account_Cheques='" & WH_Account_Cheques_After & "' where Id='" & WH_ID & "' "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    ' Here main and secondary cash are taken off their own warehouse accounts, in
                    ' the amounts as entered, not converted. For example, 100 main and 200000
                    ' secondary reduce Account_USD by 100 and Account_Secondary by 200000.
                    WH_Account_USD_After = WH_Account_USD_Before - Total_CASH_MAIN
                    WH_Account_Sec_After = WH_Account_Sec_Before - Total_Cash_Secondary
                    WH_Account_Cheques_After = WH_Account_Cheques_Before - T_Total_Cheque.Text

                    If Total_CASH_MAIN <> "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,N'" & WH_ID & "',@Name,N'" & Now & "','0','" & Total_CASH_MAIN & "','" & WH_Account_USD_Before & "','" & WH_Account_USD_After & "','Cashier','Expense Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If Total_Cash_Secondary <> "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,N'" & WH_ID & "',@Name,N'" & Now & "','0','" & Total_Cash_Secondary & "','" & WH_Account_Sec_Before & "','" & WH_Account_Sec_After & "','Cashier','Expense Payment',N'MONEY SECONDARY','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If T_Total_Cheque.Text <> "0" Then
                        sql = " Insert Into WareHouse_Fund_Statement (Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,N'" & WH_ID & "',@Name,N'" & Now & "','0','" & T_Total_Cheque.Text & "','" & WH_Account_Cheques_Before & "','" & WH_Account_Cheques_After & "','Cashier','Expense Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "',   
                Account_Secondary='" & WH_Account_Sec_After & "',
                Account_Cheques='" & WH_Account_Cheques_After & "' where Id='" & WH_ID & "' "
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                End If
            Catch
                Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory")
            End Try

            ' The new funds row gives the safe columns their after-values and copies the cashier
            ' columns from the latest row. Last_modified takes the voucher's Entry_Date.
            If Source = "Safe" Then
                sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_After & "','" & Safe_Secondary_After & "','" & Safe_Gold_Balance_18K & "','" & Safe_Gold_Balance_21K & "','" & Safe_Gold_Balance_14K & "','" & Safe_Gold_Balance_24K & "','" & Safe_Gold_Balance_22K & "','" & Safe_Gold_After & "','" & Cashier_Usd_Before & "','" & Safe_Cheques_After & "','" & Cashier_Cheques_Before & "','" & Entry_Date & "','" & Frm_Login.T_USER.Text.ToUpper & "')"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                If T_Total_USD.Text <> "0" Then

                    ' In secondary mode the fund statement shows the converted Deducted_USD
                    ' against the safe's secondary balance, labelled MONEY SECONDARY. Whether any
                    ' line is written still depends on T_Total_USD.
                    If Default_Currency = "Secondary" Then

                        sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,@Name,N'" & Now & "','0','" & Deducted_USD & "','" & Safe_Secondary & "','" & Safe_Secondary_After & "','Safe','Expense Payment',N'MONEY SECONDARY','" & T_Receipt_Number.Text & "','3')"
                    Else
                        sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,@Name,N'" & Now & "','0','" & T_Total_USD.Text & "','" & Safe_Usd_Before & "','" & Safe_Usd_After & "','Safe','Expense Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                    End If
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If T_Total_Cheque.Text <> "0" Then
                    sql = " Insert Into Fund_Statement (Employee,Remarks,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,@Name,N'" & Now & "','0','" & T_Total_Cheque.Text & "','" & Safe_Cheques_Before & "','" & Safe_Cheques_After & "','Safe','Expense Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If


            ElseIf Source = "Cashier" Then
                ' The cashier branch mirrors the safe one: the cashier columns change, the safe
                ' ones are copied, and Last_modified is the current time. A "Bank Account" source
                ' matches neither branch, so it gets no funds row or fund statement; its bank
                ' balance was already changed when each line was added.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ('" & Safe_Usd_Before & "','" & Safe_Secondary & "','" & Safe_Gold_Balance_18K & "','" & Safe_Gold_Balance_21K & "','" & Safe_Gold_Balance_14K & "','" & Safe_Gold_Balance_24K & "','" & Safe_Gold_Balance_22K & "','" & Safe_Gold_Balance_995 & "','" & Cashier_Usd_After & "','" & Safe_Cheques_Before & "','" & Cashier_Cheques_After & "','" & Now & "','" & Frm_Login.T_USER.Text.ToUpper & "')"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                If T_Total_USD.Text <> "0" Then
                    sql = " Insert Into Fund_Statement (Employee,Remarks, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,@Name,N'" & Now & "','0','" & T_Total_USD.Text & "','" & Cashier_Usd_Before & "','" & Cashier_Usd_After & "','Cashier','Expense Payment',N'MONEY','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If T_Total_Cheque.Text <> "0" Then
                    sql = " Insert Into Fund_Statement (Employee,Remarks,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values ('" & Frm_Login.T_USER.Text & "',@Remarks,@Name,N'" & Now & "','0','" & T_Total_Cheque.Text & "','" & Cashier_Cheques_Before & "','" & Cashier_Cheques_After & "','Cashier','Expense Payment',N'CHEQUES','" & T_Receipt_Number.Text & "','3')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            End If

            ' save is set only after the commit, which lets FormClosing allow the close and the
            ' save button go on to printing.
            transaction.Commit()
            save = 1

        Catch ex As Exception
            ' Rolling back undoes the receipt number row, the line stamping and every balance
            ' change made above in this save.
            If transaction IsNot Nothing Then
                transaction.Rollback()
            End If

            If con.State = ConnectionState.Open Then
                con.Close()
            End If

            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            B_Save_Close.Visible = True

        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Refills the per-Counter tables Z_Receipt_Manager and Z_Receipt_Details_Manager with this
    ''' voucher, then prints the cashier receipt, opens the A4 form, or both. It does nothing if
    ''' neither print option is ticked.
    ''' </summary>
    Public Sub Print_Receipt()
        If CB_Print_Receipt.Checked = False And CB_Print_A4.Checked = False Then
            Exit Sub
        End If
        ' After a save in secondary mode, Deducted_USD already holds the converted total, so the
        ' words describe that figure.
        Dim amountToConvert As Decimal = Convert.ToDecimal(Deducted_USD) ' Amount to be converted
        Dim converter As New ToWord(amountToConvert, currencies(0))
        Invoice_txt = converter.ConvertToEnglish()
        ' Rows left for this Counter by an earlier print are removed first, so the report join
        ' below sees only this voucher.
        sql = " Delete Z_Receipt_Manager where Counter ='" & Frm_Main.Counter & "' "
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " Delete Z_Receipt_Details_Manager where Counter ='" & Frm_Main.Counter & "' "
        cmd = New SqlClient.SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim Ref_Number As String = T_Receipt_Number.Text

        If T_Total_Cheque.Text = "" Then
            T_Total_Cheque.Text = "0"
        End If
        ' T_Total_USD becomes cash plus cheques, e.g. 100 + 50 = 150. The header row below takes
        ' its Total_USD from Deducted_USD instead.
        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheque.Text)
        ' Balance_USD is T_Account_USD, which Save_Payment set to the account's new balance.
        ' Value_Date comes from DTP_Entry_Date and Entry_Date from the voucher's own date.
        sql = "Insert into Z_Receipt_Manager ( Remarks,Counter,Entry_Date, Value_Date, PV_id, Total_USD,  S_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD) values  (@Remarks,'" & Frm_Main.Counter & "','" & Entry_Date & "','" & DTP_Entry_Date.Text & "',@PV_id,'" & Deducted_USD & "',@S_ID,@Name,@MOF,@Invoice_txt,@Phone,@Address,'" & T_Account_USD.Text & "')"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@PV_id", Ref_Number)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
        ' Public fields the caller left unset are Nothing; If(...) sends an empty string in their
        ' place.
        cmd.Parameters.AddWithValue("@MOF", If(MOF, ""))
        cmd.Parameters.AddWithValue("@Invoice_txt", If(Invoice_txt, ""))
        cmd.Parameters.AddWithValue("@Phone", If(Mobile, ""))
        cmd.Parameters.AddWithValue("@Address", If(Address, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Try
            Dim i As Int16 = 0

            ' One detail row per grid line, read by column index 2 to 9, stopping before the
            ' grid's last row. Any error ends the loop silently and keeps the rows already
            ' inserted.
            Do
                sql = "insert into Z_Receipt_DETAILS_Manager ( Counter,Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date) values ('" & Frm_Main.Counter & "',@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Amount_USD", DG_PMT.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Amount_LBP", DG_PMT.Item(3, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Rate", DG_PMT.Item(4, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Total_Amount", DG_PMT.Item(5, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Payment_Type", DG_PMT.Item(6, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Bank", DG_PMT.Item(7, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Cheque_Number", DG_PMT.Item(8, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Cash_Date", DG_PMT.Item(9, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = (DG_PMT.Rows.Count - 1)
        Catch
        End Try
        Try
            If CB_Print_Receipt.Checked = True Then
                ' The report joins header and detail on this Counter and goes straight to the
                ' cashier printer. A print error is swallowed.
                Cls_Print_Control.Fn_Print_Direct_CR("select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_PV_Manager_Ex_DS.rpt", Frm_Main.Printer_Cashier)
            End If

        Catch
        End Try
        If CB_Print_A4.Checked = True Then
            ' The A4 form is opened, not printed, here; Dynamic_Print_Layouts decides which layout
            ' form is shown.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Account_PV_A4_Dynamic.Show()
            Else
                Frm_Print_Account_PV_A4.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills CB_Bank from Setup_Bank and CB_Account from active Setup_Accounts rows in id order,
    ''' passing each result through DG_Drop. Errors are swallowed, so a failed query leaves the list
    ''' empty.
    ''' </summary>
    Sub load_drop_down_lists()
        Try
            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Drop.DataSource = dt
            Try
                Dim i As Integer = 0
                Do
                    ' Items are copied one by one from DG_Drop until its row count. An error ends
                    ' the loop and keeps the items added so far.
                    CB_Bank.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Drop.Rows.Count
            Catch
            End Try
            CB_Account.Items.Clear()
            sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_Drop.DataSource = dt2
            Try
                Dim i As Integer = 0
                Do
                    CB_Account.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Drop.Rows.Count
            Catch
            End Try
        Catch ex As Exception

        End Try
    End Sub
    Private Sub T_Access_Card_TextChanged(sender As Object, e As EventArgs) Handles T_Access_Card.TextChanged

    End Sub
    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged

        RB_LOAD()

    End Sub

    ''' <summary>
    ''' Keeps Type in step with the method chosen and shows the cheque fields only for cheques. If
    ''' neither button is checked, Type keeps its previous value.
    ''' </summary>
    Public Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            Type = "Cash"
            P_Cheque.Visible = False

        ElseIf RB_Cheque.Checked = True Then
            Type = "Cheque"
            P_Cheque.Visible = True

        End If
    End Sub
    Private Sub B_Add_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Loads the voucher's lines into DG_PMT and recomputes T_Total_USD (cash), T_Total_Cheque,
    ''' Deducted_USD and the two raw cash totals. It also shows the save button only when lines
    ''' exist.
    ''' </summary>
    Public Sub load_grid()

        ' A new voucher's lines are found by Entry_Date and Counter, and a saved one's by
        ' Receipt_Number; deleted lines are left out either way. The Amount_USD column is titled
        ' with the main currency label.
        If RECEIVER = "NEW" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "],Amount_LBP as [Amount Secondary],
            Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID,Payment_Source from Expense_Payment_Details SP  where Sp.Entry_Date ='" & Entry_Date & "' and Counter ='" & Frm_Main.Counter & "' and delete_Flag = '0'  "
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "],Amount_LBP as [Amount Secondary],
                Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID,Payment_Source from Expense_Payment_Details SP  where Sp.Receipt_Number =@Receipt_Number  and delete_Flag = '0'  "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        If RECEIVER = "PRINT" Then
            cmd.Parameters.AddWithValue("@Receipt_Number", T_Receipt_Number.Text)
        End If
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_PMT.DataSource = dt

        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"
        End With
        ' The code reads each column one place after its position in the select list: Id at 1, the
        ' amounts at 2 and 3, Total_Amount at 5, Payment_Type at 6 and A_ID at 10. Id and A_ID are
        ' hidden.
        DG_PMT.Columns(1).Visible = False
        DG_PMT.Columns(10).Visible = False

        If Frm_Main.Secondary_Currency_Feature <> "1" Then

            DG_PMT.Columns(3).Visible = False
            DG_PMT.Columns(4).Visible = False
            DG_PMT.Columns(5).Visible = False

        End If


        ' The totals restart from "0" on every reload, so deleted lines drop out of them. Any
        ' error stops the loop and keeps the sums reached so far.
        Try
            T_Total_USD.Text = "0"
            T_Total_Cheque.Text = "0"
            Deducted_Gold = "0"
            Deducted_USD = "0"
            Total_CASH_MAIN = "0"
            Total_Cash_Secondary = "0"
            Dim i As Integer = 0
            Do
                DG_PMT.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows(i).Height = 29
                DG_PMT.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                ' Only cheques with A_ID "0" count toward T_Total_Cheque, since a bank-account
                ' cheque was already taken off its bank balance when added. Every line still adds
                ' to Deducted_USD. For example, cash 100 plus a plain cheque 50 gives cash 100,
                ' cheques 50 and Deducted_USD 150.
                If DG_PMT.Item(6, i).Value.ToString.Contains("Cheque") Then
                    If DG_PMT.Item(10, i).Value.ToString = "0" Then
                        T_Total_Cheque.Text = CDbl(T_Total_Cheque.Text) + CDbl(DG_PMT.Item(5, i).Value.ToString)
                    End If

                Else
                    T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG_PMT.Item(5, i).Value.ToString)
                End If

                Deducted_USD = CDbl(Deducted_USD) + CDbl(DG_PMT.Item(5, i).Value.ToString)

                ' Payment_Type and Payment_Source are read by name. Cash from the cashier or the
                ' safe adds its raw main and secondary amounts to the warehouse cash totals.
                If DG_PMT.Item("Payment_Type", i).Value.ToString = "Cash" And DG_PMT.Item("Payment_Source", i).Value.ToString <> "Bank Account" Then
                    Total_CASH_MAIN = CDbl(Total_CASH_MAIN) + CDbl(DG_PMT.Item(2, i).Value.ToString)
                    Total_Cash_Secondary = CDbl(Total_Cash_Secondary) + CDbl(DG_PMT.Item(3, i).Value.ToString)
                End If

                i = i + 1
            Loop Until i = (DG_PMT.Rows.Count - 1)

        Catch
        End Try

        Dim p = T_Total_USD.Text
        ' Save is offered only when the grid shows more than its one empty row.
        If DG_PMT.Rows.Count <> 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Only the amount and cheque entry fields are cleared; the rate, source, method and account
    ''' choices stay for the next line.
    ''' </summary>
    Public Sub Clear_Boxes()
        T_AMOUNT_usd.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""

    End Sub
    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()
    End Sub
    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' A content click on any row but the last asks to delete the selected line. The line acted on
    ''' is SelectedRows(0), not e's row index.
    ''' </summary>
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick

        If DG_PMT.SelectedRows(0).Index <> (DG_PMT.RowCount - 1) Then
            Dim msg = "Are you sure you want to Delete the Payment Entry ?"
            Dim buttons = 276
            Dim title = "Confirm Delete !"
            Dim result = Cls_Other_Functions.LocalizedMsgBox(msg, buttons, title)

            If result = MsgBoxResult.Yes Then
                Try
                    ' The connection is opened and a transaction begun only when the connection is
                    ' closed.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction()
                    End If
                    Transaction_Failed = "0"

                    ' The line is only flagged deleted, with time and user, so load_grid stops
                    ' showing and counting it. Its id is read from grid column 1.
                    sql = "update Expense_Payment_Details set delete_flag='1',delete_date ='" & Now & "', delete_user ='" & Frm_Login.T_USER.Text.ToUpper & "' where id = '" & DG_PMT.Item(1, DG_PMT.SelectedRows(0).Index).Value.ToString & "'"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' A bank account line took its Total_Amount (column 5) off the account when it was
                    ' added, so its delete gives it back, with a history line.
                    Dim Line_A_ID As String = DG_PMT.Item(10, DG_PMT.SelectedRows(0).Index).Value.ToString
                    ' Cash lines are inserted without an A_ID, which reads back as "", and cheques
                    ' outside a bank account carry "0"; both skip the refund.
                    If Line_A_ID <> "0" And Line_A_ID <> "" Then
                        sql = " Select Balance from Setup_accounts where ID =@A_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@A_ID", Line_A_ID)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt = New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        DG_TEMP.DataSource = dt
                        A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                        ' The line's Total_Amount goes back onto the bank balance, e.g. a balance
                        ' of 500 with a 150 line becomes 650. It is logged in Bank_History as
                        ' "Delete Expense PV".
                        A_Balance_After = CDbl(A_Balance_Before) + CDbl(DG_PMT.Item(5, DG_PMT.SelectedRows(0).Index).Value)
                        sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Delete Expense PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit", DG_PMT.Item(5, DG_PMT.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", A_Balance_After)
                        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                        cmd.Parameters.AddWithValue("@R_ID", T_Receipt_Number.Text)
                        cmd.Parameters.AddWithValue("@A_ID", Line_A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        sql = " Update Setup_accounts set Balance = @Balance where ID =@A_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Balance", A_Balance_After)
                        cmd.Parameters.AddWithValue("@A_ID", Line_A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                    transaction.Commit()

                Catch ex As Exception
                    If transaction IsNot Nothing Then
                        transaction.Rollback()
                    End If

                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If

                    Transaction_Failed = "1"
                    Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try

                ' The grid and totals are reloaded only after a committed delete.
                If Transaction_Failed = "0" Then
                    load_grid()
                End If
            End If
        End If
    End Sub

    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
    End Sub
    ''' <summary>
    ''' Swallowing every key keeps the name read-only while still letting it show the caller's text.
    ''' </summary>
    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress

    End Sub

    Private Sub RB_Safe_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier.CheckedChanged
        RB_Load_Source()
    End Sub

    ''' <summary>
    ''' Cashier and safe clear the bank account choice, so A_ID "" makes a later cheque line store
    ''' A_ID '0'. A bank account source takes cheques only, so cash is disabled and the cheque
    ''' button is checked.
    ''' </summary>
    Public Sub RB_Load_Source()
        If RB_Cashier.Checked = True Then
            Source = "Cashier"
            CB_Account.Text = ""
            A_ID = ""
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
        ElseIf RB_Safe.Checked = True Then
            Source = "Safe"
            P_Bank_Account.Visible = False
            CB_Account.Text = ""
            A_ID = ""
            RB_Cash.Enabled = True
        ElseIf RB_Bank_Account.Checked = True Then
            Source = "Bank Account"
            RB_Cash.Enabled = False

            RB_Cheque.Checked = True
            P_Bank_Account.Visible = True
        End If
    End Sub
    Private Sub T_Account_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_USD.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
        ' Character code 39, the single quote, is dropped; every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only backspace (8) is accepted, so a bank can be picked from the list but not typed.
    ''' </summary>
    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged

    End Sub

    ''' <summary>
    ''' Picking an account stores its ID in A_ID and its balance in A_Balance_Before. If the lookup
    ''' fails or finds no row, A_ID is set to "", which later inserts store as '0'.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged

        Try
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            A_ID = DG_TEMP.Item(0, 0).Value.ToString
            A_Balance_Before = DG_TEMP.Item(1, 0).Value.ToString

        Catch
            A_ID = ""
        End Try

    End Sub
    Private Sub RB_Bank_Account_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Bank_Account.CheckedChanged
        RB_Load_Source()
    End Sub
    ''' <summary>
    ''' Validates the entry, then inserts one line into Expense_Payment_Details with receipt number
    ''' '0' under the current Entry_Date and Counter. For a bank-account cheque it also takes the
    ''' amount off that account's balance. On success it reloads the grid and clears the amount
    ''' fields.
    ''' </summary>
    Private Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Exchange_Rate.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Exchange Rate is mandatory")
            Exit Sub
        End If

        ' Type is refreshed first, so the insert records the method that is checked now.
        RB_LOAD()

        ' Only this first check exits directly; the rest are ElseIf branches, so a message from
        ' any of them also skips the insert in the Else below.
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Amount is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Cash.Checked = False And RB_Cheque.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Method is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Cheque.Checked = True And (T_ChequeNum.Text = "" Or CB_Bank.Text = "") And RB_Bank_Account.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Checque details are mandatory", MsgBoxStyle.Information, "")

        ElseIf RB_Bank_Account.Checked = True And CB_Account.Text = "" And RB_Cheque.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
        Else

            Try
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                Transaction_Failed = "0"
                ' Blank amounts become "0", so the arithmetic below and the stored values always
                ' have a number.
                If T_AMOUNT_usd.Text = "" Then
                    T_AMOUNT_usd.Text = "0"
                End If
                If T_Amount_LBP.Text = "" Then
                    T_Amount_LBP.Text = "0"
                End If
                Dim Exchange_Rate_1 As String = T_Exchange_Rate.Text

                ' The line total is in the main currency: main amount plus the secondary amount
                ' multiplied or divided by the rate, rounded to 3 places. For example, 10 plus
                ' 179000 / 89500 gives 12 with divide; 10 plus 20 × 0.5 gives 20 with multiply.
                If Frm_Main.Currency_Control = "Multiply" Then
                    Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text * T_Exchange_Rate.Text)
                    Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                Else
                    Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text / T_Exchange_Rate.Text)
                    Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                End If

                ' A cash line stores no A_ID, bank or cheque details.
                If RB_Cash.Checked = True Then
                    Dim ok2 As String = T_Exchange_Rate.Text
                    sql = "Insert into Expense_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0','" & Entry_Date & "','" & DTP_Entry_Date.Text & "', @Amount_USD,@Amount_LBP,@Rate,'" & Converted_Amount & "','" & Frm_Main.Operation_Day & "','" & Frm_Main.Operation_Day_Order_ID & "','" & Frm_Main.Shift_Id & "', '" & Type & "','" & Source & "',@S_ID,N'" & Frm_Login.T_USER.Text.ToUpper & "','" & Frm_Main.Counter & "','0')"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Amount_USD", T_AMOUNT_usd.Text)
                    cmd.Parameters.AddWithValue("@Amount_LBP", T_Amount_LBP.Text)
                    cmd.Parameters.AddWithValue("@Rate", T_Exchange_Rate.Text)
                    cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf RB_Cheque.Checked = True Then
                    ' If either message shows here, nothing is inserted, yet the empty transaction
                    ' below still commits and the grid is reloaded.
                    If T_ChequeNum.Text = "" And Not RB_Bank_Account.Checked Then
                        Cls_Other_Functions.LocalizedMsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
                    ElseIf CB_Bank.Text = "" And Not RB_Bank_Account.Checked Then
                        Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
                    Else
                        ' Without a chosen bank account, A_ID is stored as '0'; load_grid counts
                        ' such cheques in T_Total_Cheque.
                        If A_ID = "" Then
                            sql = "Insert into Expense_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0','" & Entry_Date & "','" & DTP_Entry_Date.Text & "', @Amount_USD,@Amount_LBP,@Rate,'" & Converted_Amount & "',@Cheque_Number,@Bank,'" & DTP_Cash_Date.Text & "','0','" & Frm_Main.Operation_Day & "','" & Frm_Main.Operation_Day_Order_ID & "','" & Frm_Main.Shift_Id & "', '" & Type & "','" & Source & "',@S_ID,N'" & Frm_Login.T_USER.Text.ToUpper & "','" & Frm_Main.Counter & "','0')"
                        Else
                            sql = "Insert into Expense_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0','" & Entry_Date & "','" & DTP_Entry_Date.Text & "', @Amount_USD,@Amount_LBP,@Rate,'" & Converted_Amount & "',@Cheque_Number,@Bank,'" & DTP_Cash_Date.Text & "','" & A_ID & "','" & Frm_Main.Operation_Day & "','" & Frm_Main.Operation_Day_Order_ID & "','" & Frm_Main.Shift_Id & "', '" & Type & "','" & Source & "',@S_ID,N'" & Frm_Login.T_USER.Text.ToUpper & "','" & Frm_Main.Counter & "','0')"
                        End If
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Cheque_Number", T_ChequeNum.Text)
                        cmd.Parameters.AddWithValue("@Bank", CB_Bank.Text)
                        cmd.Parameters.AddWithValue("@Amount_USD", T_AMOUNT_usd.Text)
                        cmd.Parameters.AddWithValue("@Amount_LBP", T_Amount_LBP.Text)
                        cmd.Parameters.AddWithValue("@Rate", T_Exchange_Rate.Text)
                        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        ' A bank-account cheque comes off the account at once, e.g. a balance of
                        ' 1000 and a line of 150 leave 850, logged in Bank_History as "Expense
                        ' PV". R_ID is the receipt box, which Save_Payment fills only later.
                        If RB_Bank_Account.Checked = True Then
                            sql = " Select Balance from Setup_accounts where ID ='" & A_ID & "'"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            adp = New SqlClient.SqlDataAdapter(cmd)
                            Dim dt = New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_TEMP.DataSource = dt
                            A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                            A_Balance_After = CDbl(A_Balance_Before) - CDbl(Converted_Amount)
                            sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,'" & Frm_Login.T_USER.Text & "',@Warehouse,@Remarks,N'" & Now & "','0','" & Converted_Amount & "','" & A_Balance_Before & "','" & A_Balance_After & "','Expense PV',@S_ID,@R_ID,'" & A_ID & "')"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                            cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                            cmd.Parameters.AddWithValue("@R_ID", T_Receipt_Number.Text)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                            sql = " Update Setup_accounts set Balance = '" & A_Balance_After & "' where ID ='" & A_ID & "'"
                            cmd = New SqlClient.SqlCommand(sql, con)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()
                        End If
                    End If

                End If

                transaction.Commit()

            Catch ex As Exception
                If transaction IsNot Nothing Then
                    transaction.Rollback()
                End If

                If con.State = ConnectionState.Open Then
                    con.Close()
                End If

                Transaction_Failed = "1"
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try

            ' The grid, totals and save button are refreshed only after a commit; a failed add
            ' leaves the entered amounts in place.
            If Transaction_Failed = "0" Then

                load_grid()

                Clear_Boxes()

                If DG_PMT.Rows.Count <> 1 Then
                    B_Save_Close.Visible = True
                Else
                    B_Save_Close.Visible = False
                End If

            End If
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves and prints a new voucher, or reprints a saved one, then closes the form. Nothing
    ''' happens when the grid has no lines.
    ''' </summary>
    Private Sub B_Saveandprint_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        If DG_PMT.RowCount = 1 Then
            Exit Sub
        End If
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' The button is hidden while the save runs; Save_Payment shows it again if the save fails.
        B_Save_Close.Visible = False
        If RECEIVER = "NEW" Then

            ' Printing has to follow a committed save, because it relies on the receipt number,
            ' the new balance and the converted Deducted_USD that Save_Payment leaves behind. A
            ' failed save keeps the form open.
            Save_Payment()
            If Transaction_Failed = "1" Then
                Exit Sub
            End If
            Print_Receipt()
            Me.Close()
        ElseIf RECEIVER = "PRINT" Then

            Print_Receipt()
            Me.Close()



        End If


    End Sub
    Private Sub CB_Manager_Clearance_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Manager_Clearance.CheckedChanged


        ' Ticking the box shows an empty access-code field with focus on it; unticking hides it
        ' again.
        If CB_Manager_Clearance.Checked = True Then
            L_Access_Card.Visible = True
            T_Access_Card.Visible = True
            T_Access_Card.Clear()
            T_Access_Card.Focus()
        Else
            L_Access_Card.Visible = False
            T_Access_Card.Visible = False
        End If
    End Sub

    Private Sub T_Access_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Access_Card.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Enter (13) submits the code to Check_Manager_Access.
        If Asc(e.KeyChar) = Keys.Enter Then
            Check_Manager_Access()
        End If
    End Sub
    ''' <summary>
    ''' Accepts the typed access code only when exactly one user has it and that user's Access_Right
    ''' is 1 or 2. Acceptance hides the code field and enables B_Save_Close.
    ''' </summary>
    Public Sub Check_Manager_Access()

        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt
        ' A count of 0 or more than 1 is treated as an invalid code.
        Dim myValue As Integer = DG_TEMP.Item(0, 0).Value
        If myValue = 1 Then
            sql = " select Access_Right,User_Name from users where Code =@Code"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_TEMP.DataSource = dt2
            Dim myaccess_Value As Integer = DG_TEMP.Item(0, 0).Value
            ' Rights 1 and 2 unlock saving and right 0 gets a refusal; any other value leaves the
            ' form unchanged with no message.
            If myaccess_Value = 2 Or myaccess_Value = "1" Then

                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                CB_Manager_Clearance.Checked = False
                B_Save_Close.Enabled = True
            ElseIf myaccess_Value = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
                T_Access_Card.Clear()
            End If
        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        End If
    End Sub
End Class
