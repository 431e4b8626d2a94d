' Records a payment voucher paid out to a client, in two stages that share the form's Entry_Date,
' the counter id and one SqlTransaction field. Each click of B_Add writes one Client_PV_Details
' row with receipt number '0', and load_grid re-reads those rows to rebuild the running totals.
' Save_Payment then gives every row of the voucher the next receipt number, posts the total to the
' client's statement and balance, and moves the warehouse, safe or cashier fund balances.
' Print_Receipt and Send_SMS then run. A reprint (RECEIVER = "PRINT") only loads rows by receipt
' number and reprints them.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Accounts_Client_Payment_Voucher
    Dim sql As String
    ''' <summary>
    ''' One connection serves the whole form. Each operation opens it and closes it again, and a
    ''' transaction begun on it is kept in the transaction field.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    ''' <summary>
    ''' Set to 1 once Save_Payment commits, and also when a reprint is loaded. FormClosing reads it
    ''' to decide whether the form may close.
    ''' </summary>
    Dim save As Integer
    Dim A_ID As String
    ''' <summary>
    ''' Kept as a string. For a new voucher it is the time the form loaded, and together with
    ''' Frm_Main.Counter it is the key that groups this voucher's detail rows before they have a
    ''' receipt number.
    ''' </summary>
    Dim Entry_Date As String
    ''' <summary>
    ''' Set by RB_LOAD to "Cash" or "Cheque" and stored as Payment_Type on each detail row.
    ''' </summary>
    Dim Type As String
    ''' <summary>
    ''' Set by RB_Load_Source to "Cashier", "Safe" or "Bank Account". It is stored on each detail
    ''' row and decides which fund balance Save_Payment moves.
    ''' </summary>
    Dim Source As String
    ''' <summary>
    ''' When the caller sets this to "Cash", Load adds one payment and saves the voucher straight
    ''' away, without a click from the user.
    ''' </summary>
    Public CASH_Receiver_Type As String
    Public R_ID As String
    Dim Invoice_txt_G As String
    Public Safe_Cheques_Before As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    Public Safe_Usd_Before As String
    Dim Safe_Secondary As String
    Public Safe_Gold_Before As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_995 As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Safe_Gold_After As String
    Public Cashier_Usd_After As String
    ''' <summary>
    ''' Either "NEW" or "PRINT". It decides whether load_grid queries by entry date and counter or
    ''' by receipt number, and whether saving posts balances or only prints.
    ''' </summary>
    Public RECEIVER As String
    ''' <summary>
    ''' MOF, Mobile and Address are only read in this class. They go into the receipt header, and
    ''' Mobile also sets the SMS destination.
    ''' </summary>
    Public MOF As String
    Public Invoice_txt As String
    Public Mobile As String
    Public Address As String
    Public Balance_Before As String
    Public Balance_Before_Gold As String
    Public Converted_Amount As String
    Public A_Balance_Before As String
    Public A_Balance_After As String
    ''' <summary>
    ''' Holds one entry, USD, added in Load. Print_Receipt uses currencies(0) when it writes the
    ''' amount in words.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)
    Private WH_ID As String
    Private WH_Account_USD_Before As String
    Private WH_Account_Cheques_Before As String
    Private WH_Account_USD_After As String
    Private WH_Account_Cheques_After As String
    ''' <summary>
    ''' Sums of the raw main and secondary amounts on cash rows whose source is not "Bank Account".
    ''' load_grid sets them, and Save_Payment uses them only when warehouse funds are tracked per
    ''' currency.
    ''' </summary>
    Dim Total_CASH_MAIN As String
    Dim Total_Cash_Secondary As String
    Dim WH_Account_Sec_Before As String
    Dim WH_Account_Sec_After As String
    Dim Bulk_ID As String
    Dim SMS_Body As String
    Dim Default_Rate As String
    Dim Currency_Label As String
    ''' <summary>
    ''' Shared by B_Add_Click, DG_PMT_CellContentClick and Save_Payment. The first two begin a new
    ''' transaction only when the connection is closed; otherwise they reuse whatever this field
    ''' holds.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' "0" or "1". Set by each database operation, and checked afterwards to decide whether to
    ''' reload the grid, clear the inputs or go on to print.
    ''' </summary>
    Dim Transaction_Failed As String = "0"

    ''' <summary>
    ''' Cancels closing while payment rows exist but have not been saved. The grid's last row is
    ''' never a payment, so RowCount = 1 means nothing was added. Example: two payments added and
    ''' save = 0 gives RowCount 3, and the close is blocked.
    ''' </summary>
    Private Sub Frm_Account_Client_Payment_Voucher_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If save <> 1 And DG_PMT.RowCount <> 1 Then
            Cls_Other_Functions.LocalizedMsgBox("You need to save before closing", vbInformation, "")
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Sets up the form from the flags held on Frm_Main. The order matters: a later check overrides
    ''' an earlier one on the same control, and the auto-save for cash receivers runs last, after
    ''' every control is configured.
    ''' </summary>
    Private Sub Frm_Account_Client_Payment_Voucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        save = 0
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy
        ' The override flag shows the rate box first. The secondary-currency check right after it
        ' hides the box again, so the feature flag wins when both apply.
        If Frm_Main.Override_Exchange_Rate = "1" Then
            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True
        End If
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            L_Exchange_Rate.Visible = False
            T_Exchange_Rate.Visible = False
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False
        End If
        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
        L_Main_Currency.Text = Frm_Main.Main_Currency_Label
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False
        End If
        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
        ' When approval is on, a non-Admin user cannot save until Check_Manager_Access accepts a
        ' manager code and enables B_Save_Close.
        If Frm_Main.RV_PV_Approval = "1" And Frm_Main.User_Profile <> "Admin" Then
            P_Manager.Visible = True
            B_Save_Close.Enabled = False
        Else
            P_Manager.Visible = False
            B_Save_Close.Enabled = True
        End If
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' Whatever is decided here is replaced further down. That later check looks at
        ' Gen_Update_Warehouse only, so the final enabled state ignores Dynamic_Warehouse.
        If Frm_Main.Gen_Update_Warehouse = "OFF" Or Frm_Main.Dynamic_Warehouse <> 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        CB_Warehouse.Items.Clear()
        ' Binding the data source raises SelectedIndexChanged, which loads that warehouse's rate
        ' and currency label. Setting Text to the default warehouse afterwards selects it.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        load_drop_down_lists()
        ' With Rep_Funds "OFF", the source cannot be chosen and is forced to Cashier. Checking
        ' RB_Cashier fires RB_Load_Source, which sets Source.
        If Frm_Main.Rep_Funds <> "OFF" Then
            GB_Payment_Source.Enabled = True
        Else
            GB_Payment_Source.Enabled = False
            RB_Cashier.Checked = True
            T_Account_USD.Visible = False
            L_Balance_USD.Visible = False
        End If
        ' A new voucher gets its Entry_Date key from the current time. Every payment added in this
        ' session is stored and found again under that value.
        If RECEIVER = "NEW" Then
            Entry_Date = Now()
            Balance_Before = T_Account_USD.Text
        ElseIf RECEIVER = "PRINT" Then
            ' A reprint prints the voucher's date, which its look-up put in DTP_Entry_Date.
            Entry_Date = DTP_Entry_Date.Text
            save = 1
            B_Add.Enabled = False
            DG_PMT.Enabled = False
            load_grid()
        End If
        If Frm_Main.Print_Payment_Voucher = "1" Then
            CB_Print_Receipt.Checked = True
        Else
            CB_Print_Receipt.Checked = False
        End If
        If Frm_Main.Print_RV_A4.Trim = "1" Then
            CB_Print_A4.Checked = True
        Else
            CB_Print_A4.Checked = False
        End If
        T_AMOUNT_usd.Focus()
        If Frm_Main.Gen_Update_Warehouse = "OFF" Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Runs the same handlers the buttons run, so every validation in B_Add_Click and
        ' B_Saveandprint_Click still applies. If a check fails, the matching message shows and
        ' nothing is saved.
        If CASH_Receiver_Type = "Cash" Then
            B_Add_Click(Nothing, Nothing)
            B_Saveandprint_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Reads the chosen warehouse's Default_Rate and Currency_Label. The code expects exactly one
    ''' undeleted row per warehouse name.
    ''' </summary>
    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged
        If CB_Warehouse.DisplayMember <> "" Then
            sql = " select Default_Rate,Currency_Label FROM Setup_warehouses Where Delete_Flag='0' and Warehouse=@Warehouse  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            Default_Rate = ds.Rows(0)("Default_Rate").ToString
            Currency_Label = ds.Rows(0)("Currency_Label").ToString
            ' A rate other than 1 means this warehouse has its own currency. The main-currency box
            ' is then disabled, so amounts are entered only in the secondary box and converted at
            ' the warehouse rate. A rate of 1 restores the global label and rate.
            If Default_Rate <> 1 Then
                T_Exchange_Rate.Text = Default_Rate
                L_Secondary_Currency.Text = Currency_Label
                L_Main_Currency.Enabled = False
                T_AMOUNT_usd.Enabled = False
            Else
                L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
                T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy
                L_Main_Currency.Enabled = True
                T_AMOUNT_usd.Enabled = True
            End If
        End If
    End Sub

    Private Sub T_AMOUNT_usd_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_usd.TextChanged

    End Sub

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged

    End Sub

    ''' <summary>
    ''' Finalises a new voucher inside one transaction. In order, it assigns the receipt number to
    ''' the voucher's detail rows, posts the client statement and balance, writes a new Funds
    ''' snapshot, and updates the warehouse balances. Any exception rolls everything back, sets
    ''' Transaction_Failed to "1" and shows the save button again.
    ''' </summary>
    Sub Save_Payment()
        Try

            ' A connection left open by an earlier step is closed first. A fresh transaction is
            ' always begun here, whatever the shared field held before.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            con.Open()
            transaction = con.BeginTransaction()
            Transaction_Failed = "0"
            '*********************************
            'UPDATE PV DETAILS
            '*********************************
            sql = " select max(receipt_number) FROM Client_PV_Details  "
            ' The next receipt number is the table's maximum plus one. An empty table gives a
            ' NULL, which reads back as an empty string, so numbering starts at 1. The select runs
            ' inside the same transaction as the updates that follow.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            DG_Drop.DataSource = ds
            T_Receipt_Number.Text = DG_Drop(0, 0).Value.ToString
            If T_Receipt_Number.Text = "" Then
                T_Receipt_Number.Text = "1"
            Else
                T_Receipt_Number.Text = CInt(DG_Drop(0, 0).Value.ToString) + 1
            End If
            Dim Reference_ID As String
            Dim Source_Temp As String
            ' Only the English layout reads the reference and source labels. A label still showing
            ' its placeholder text means there is none. Otherwise the reference id is the label
            ' text after its first four characters. Every other language stores "0" and an empty
            ' source.
            If Frm_Main.Default_Language = "En" Then
                If L_Reference.Text = "Reference_Number" Then
                    Reference_ID = "0"
                Else
                    Reference_ID = L_Reference.Text.Substring(4)
                End If
                If L_Source.Text = "Source" Then
                    Source_Temp = ""
                Else
                    Source_Temp = L_Source.Text
                End If
            Else
                Reference_ID = "0"
                Source_Temp = ""
            End If
            If Reference_ID = "" Then
                Reference_ID = "0"
            End If
            sql = "Update Client_PV_Details set Warehouse=@Warehouse ,  Modified_By =@Modified_By ,Source=@Source,I_ID=@I_ID,Payment_Source=@Payment_Source,Receipt_Number =@Receipt_Number where entry_date =@Entry_Date and counter=@Counter"
            ' Stamps every detail row of this voucher, found by the shared Entry_Date and counter,
            ' with the receipt number, warehouse, source and editor. This replaces the '0'
            ' placeholder that B_Add_Click wrote.
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@Warehouse", CB_Warehouse.Text)
            AddTextParameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            AddTextParameter(cmd, "@Source", Source_Temp)
            AddTextParameter(cmd, "@I_ID", Reference_ID)
            AddTextParameter(cmd, "@Payment_Source", Source)
            AddTextParameter(cmd, "@Receipt_Number", T_Receipt_Number.Text)
            AddTextParameter(cmd, "@Entry_Date", Entry_Date)
            AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            '*********************************
            'UPDATE CLIENT DETAILS MONEY
            '*********************************
            sql = " Select account_balance from Clients where ID=@ID "
            ' The client's current balance is read inside the transaction, so the statement row
            ' and the new balance are both computed from the same value.
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@ID", T_C_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds4 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds4)
            Balance_Before = ds4.Rows(0).ItemArray(0)
            ' The new balance is the old one plus the bank, cash and cheque totals from load_grid.
            ' Example: a balance of 100 with totals 20, 50 and 30 gives 200, and 100 is posted as
            ' the debit below.
            T_Account_USD.Text = CDbl(Balance_Before) + CDbl(T_Total_Bank.Text) + CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheques.Text)
            sql = " Insert Into Client_Statement (warehouse, Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Payment Voucher',@C_ID,@R_ID,'3')"
            ' The statement row records the amount as a debit, with balances before and after, and
            ' links to the receipt number through R_ID. Its entry date is the current time, not
            ' Entry_Date.
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@Warehouse", CB_Warehouse.Text)
            AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
            AddTextParameter(cmd, "@Entry_Date", Now())
            AddTextParameter(cmd, "@Debit", CDbl(T_Total_Bank.Text) + CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheques.Text))
            AddTextParameter(cmd, "@Balance_Before", Balance_Before)
            AddTextParameter(cmd, "@Balance_After", T_Account_USD.Text)
            AddTextParameter(cmd, "@C_ID", T_C_ID.Text)
            AddTextParameter(cmd, "@R_ID", T_Receipt_Number.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            '*********************************
            ' UPDATE CLIENT MAIN BALANCE AND LAST TRANSACTION DATE
            '*********************************
            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,account_balance =@Account_Balance where id= @ID"
            ' Stores the balance computed above. That value came from T_Account_USD, which still
            ' shows it afterwards for the receipt and the SMS.
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@Last_Transaction_Date", Now())
            AddTextParameter(cmd, "@Account_Balance", T_Account_USD.Text)
            AddTextParameter(cmd, "@ID", T_C_ID.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            '*********************************
            'INSERT INTO FUND TABLE
            '*********************************
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary  
                from Funds order by ID desc"
            ' Funds is kept as a series of snapshot rows. The newest row, first by descending ID,
            ' holds the current balances, and only row 0 is read from this result.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds3 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds3)
            DG_Drop.DataSource = ds3
            ' The column indices follow the select list in order: 0 is Safe_Usd, 1 is
            ' Safe_Gold_18K, and so on up to 10, Safe_Secondary.
            Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
            Safe_Gold_Balance_21K = DG_Drop(2, 0).Value.ToString
            Safe_Gold_Balance_14K = DG_Drop(3, 0).Value.ToString
            Safe_Gold_Balance_24K = DG_Drop(4, 0).Value.ToString
            Cashier_Usd_Before = DG_Drop(5, 0).Value.ToString
            Safe_Cheques_Before = DG_Drop(6, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop(7, 0).Value.ToString
            Safe_Gold_Balance_22K = DG_Drop(8, 0).Value.ToString
            Safe_Gold_Balance_995 = DG_Drop(9, 0).Value.ToString
            Safe_Secondary = DG_Drop(10, 0).Value.ToString

            ' The after values for safe and cashier are both computed here, but only the one
            ' matching Source is written. Example: Safe_Usd 1000 and a cash total of 50 give 950.
            Safe_Usd_After = Safe_Usd_Before - T_Total_USD.Text
            Cashier_Usd_After = Cashier_Usd_Before - T_Total_USD.Text
            Safe_Cheques_After = Safe_Cheques_Before - T_Total_Cheques.Text
            Cashier_Cheques_After = Cashier_Cheques_Before - T_Total_Cheques.Text
            ' An empty warehouse falls back to the default, so the warehouse lookup below normally
            ' finds a row.
            If CB_Warehouse.Text = "" Then
                CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
            End If
            Try
                '*********************************
                'START UPDATING WAREHOUSES FUNDS
                '*********************************
                sql = "Select ID, Account_USD,Account_Cheques ,Account_Secondary
                from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
                ' Reads the warehouse's id and its money, cheque and secondary balances. A missing
                ' row makes Rows(0) throw, and the catch below then reports that a warehouse is
                ' required.
                cmd = New SqlCommand(sql, con)
                AddTextParameter(cmd, "@Warehouse", CB_Warehouse.Text)
                adp = New SqlDataAdapter(cmd)
                Dim ds22 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ds22)
                WH_ID = ds22.Rows(0).ItemArray(0)
                WH_Account_USD_Before = ds22.Rows(0).ItemArray(1)
                WH_Account_Cheques_Before = ds22.Rows(0).ItemArray(2)
                WH_Account_Sec_Before = ds22.Rows(0).ItemArray(3)
                ' With the flag at "0", the warehouse holds one money balance and is reduced by
                ' the converted cash total. Otherwise the main and secondary cash amounts from
                ' load_grid are taken from separate balances.
                If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim = "0" Then
                    WH_Account_USD_After = WH_Account_USD_Before - T_Total_USD.Text
                    WH_Account_Cheques_After = WH_Account_Cheques_Before - T_Total_Cheques.Text
                    ' A statement line is written only for a non-zero amount, but the warehouse
                    ' balances are updated either way. With a zero amount the update writes the
                    ' same value back.
                    If T_Total_USD.Text <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'MONEY',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@WH_ID", WH_ID)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                        AddTextParameter(cmd, "@Credit", T_Total_USD.Text)
                        AddTextParameter(cmd, "@Balance_Before", WH_Account_USD_Before)
                        AddTextParameter(cmd, "@Balance_After", WH_Account_USD_After)
                        AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If T_Total_Cheques.Text <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement ( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'CHEQUES',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@WH_ID", WH_ID)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                        AddTextParameter(cmd, "@Credit", T_Total_Cheques.Text)
                        AddTextParameter(cmd, "@Balance_Before", WH_Account_Cheques_Before)
                        AddTextParameter(cmd, "@Balance_After", WH_Account_Cheques_After)
                        AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD, Account_Cheques=@Account_Cheques where Id=@ID "
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Account_USD", WH_Account_USD_After)
                    AddTextParameter(cmd, "@Account_Cheques", WH_Account_Cheques_After)
                    AddTextParameter(cmd, "@ID", WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                Else
                    ' Example: main cash 100 and secondary cash 1500 against balances 2000 and
                    ' 9000 leave 1900 and 7500. Each non-zero amount gets its own statement line.
                    WH_Account_USD_After = WH_Account_USD_Before - Total_CASH_MAIN
                    WH_Account_Sec_After = WH_Account_Sec_Before - Total_Cash_Secondary
                    WH_Account_Cheques_After = WH_Account_Cheques_Before - T_Total_Cheques.Text
                    If Total_CASH_MAIN <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'MONEY',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@WH_ID", WH_ID)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                        AddTextParameter(cmd, "@Credit", Total_CASH_MAIN)
                        AddTextParameter(cmd, "@Balance_Before", WH_Account_USD_Before)
                        AddTextParameter(cmd, "@Balance_After", WH_Account_USD_After)
                        AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If Total_Cash_Secondary <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement (Employee,Remarks,WH_ID, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'MONEY SECONDARY',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@WH_ID", WH_ID)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                        AddTextParameter(cmd, "@Credit", Total_Cash_Secondary)
                        AddTextParameter(cmd, "@Balance_Before", WH_Account_Sec_Before)
                        AddTextParameter(cmd, "@Balance_After", WH_Account_Sec_After)
                        AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    If T_Total_Cheques.Text <> "0" Then
                        sql = " Insert Into Warehouse_Fund_Statement ( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'CHEQUES',@Notes,'3')"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@WH_ID", WH_ID)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                        AddTextParameter(cmd, "@Credit", T_Total_Cheques.Text)
                        AddTextParameter(cmd, "@Balance_Before", WH_Account_Cheques_Before)
                        AddTextParameter(cmd, "@Balance_After", WH_Account_Cheques_After)
                        AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    sql = "Update Setup_Warehouses set Account_USD=@Account_USD,
                Account_Secondary=@Account_Secondary,
                    Account_Cheques=@Account_Cheques where Id=@ID "
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Account_USD", WH_Account_USD_After)
                    AddTextParameter(cmd, "@Account_Secondary", WH_Account_Sec_After)
                    AddTextParameter(cmd, "@Account_Cheques", WH_Account_Cheques_After)
                    AddTextParameter(cmd, "@ID", WH_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                ' Shows the warehouse message and rethrows. The outer catch then rolls back the
                ' whole voucher, including the receipt number and client posting already made.
                Cls_Other_Functions.LocalizedMsgBox("Warehouse is Mandatory")
                Throw
            End Try

            '*********************************
            '   UPDATE FUNDS CASHIER AND SAFE
            '*********************************
            If Source = "Safe" Then
                ' The new Funds row copies every balance from the last snapshot and changes only
                ' Safe_Usd and Safe_Cheques. Statement lines follow for the non-zero cash and
                ' cheque amounts. The bank total is not taken from any fund.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                AddTextParameter(cmd, "@Safe_Usd", Safe_Usd_After)
                AddTextParameter(cmd, "@Safe_Secondary", Safe_Secondary)
                AddTextParameter(cmd, "@Safe_Gold_18K", Safe_Gold_Before)
                AddTextParameter(cmd, "@Safe_Gold_21K", Safe_Gold_Balance_21K)
                AddTextParameter(cmd, "@Safe_Gold_14K", Safe_Gold_Balance_14K)
                AddTextParameter(cmd, "@Safe_Gold_24K", Safe_Gold_Balance_24K)
                AddTextParameter(cmd, "@Safe_Gold_22K", Safe_Gold_Balance_22K)
                AddTextParameter(cmd, "@Safe_Gold_995", Safe_Gold_Balance_995)
                AddTextParameter(cmd, "@Cashier_Usd", Cashier_Usd_Before)
                AddTextParameter(cmd, "@Safe_Cheques", Safe_Cheques_After)
                AddTextParameter(cmd, "@Cashier_Cheques", Cashier_Cheques_Before)
                AddTextParameter(cmd, "@Last_Modified", Entry_Date)
                AddTextParameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                If T_Total_USD.Text <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Client PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                    AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                    AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                    AddTextParameter(cmd, "@Credit", T_Total_USD.Text)
                    AddTextParameter(cmd, "@Balance_Before", Safe_Usd_Before)
                    AddTextParameter(cmd, "@Balance_After", Safe_Usd_After)
                    AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If T_Total_Cheques.Text <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Client PV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                    AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                    AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                    AddTextParameter(cmd, "@Credit", T_Total_Cheques.Text)
                    AddTextParameter(cmd, "@Balance_Before", Safe_Cheques_Before)
                    AddTextParameter(cmd, "@Balance_After", Safe_Cheques_After)
                    AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            ElseIf Source = "Cashier" Then
                ' Mirrors the Safe branch, but moves Cashier_Usd and Cashier_Cheques instead. With
                ' Source "Bank Account" neither branch runs and no Funds row is written; that
                ' account's balance was already moved when each cheque was added.
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                AddTextParameter(cmd, "@Safe_Usd", Safe_Usd_Before)
                AddTextParameter(cmd, "@Safe_Secondary", Safe_Secondary)
                AddTextParameter(cmd, "@Safe_Gold_18K", Safe_Gold_Before)
                AddTextParameter(cmd, "@Safe_Gold_21K", Safe_Gold_Balance_21K)
                AddTextParameter(cmd, "@Safe_Gold_14K", Safe_Gold_Balance_14K)
                AddTextParameter(cmd, "@Safe_Gold_24K", Safe_Gold_Balance_24K)
                AddTextParameter(cmd, "@Safe_Gold_22K", Safe_Gold_Balance_22K)
                AddTextParameter(cmd, "@Safe_Gold_995", Safe_Gold_Balance_995)
                AddTextParameter(cmd, "@Cashier_Usd", Cashier_Usd_After)
                AddTextParameter(cmd, "@Safe_Cheques", Safe_Cheques_Before)
                AddTextParameter(cmd, "@Cashier_Cheques", Cashier_Cheques_After)
                AddTextParameter(cmd, "@Last_Modified", Entry_Date)
                AddTextParameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                If T_Total_USD.Text <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                    AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                    AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                    AddTextParameter(cmd, "@Credit", T_Total_USD.Text)
                    AddTextParameter(cmd, "@Balance_Before", Cashier_Usd_Before)
                    AddTextParameter(cmd, "@Balance_After", Cashier_Usd_After)
                    AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
                If T_Total_Cheques.Text <> "0" Then
                    sql = " Insert Into Fund_Statement ( Employee,Remarks,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name ,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                    AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                    AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                    AddTextParameter(cmd, "@Credit", T_Total_Cheques.Text)
                    AddTextParameter(cmd, "@Balance_Before", Cashier_Cheques_Before)
                    AddTextParameter(cmd, "@Balance_After", Cashier_Cheques_After)
                    AddTextParameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            End If
            ' Nothing above is kept until this commit. save = 1 then lets the form close.
            transaction.Commit()
            save = 1
        Catch ex As Exception
            ' Rolls back every step of the voucher. Transaction_Failed = "1" makes
            ' B_Saveandprint_Click stop before printing.
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            B_Save_Close.Visible = True
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    ''' <summary>
    ''' Ticking the clearance box shows an empty access-code field with focus. Pressing Enter in it
    ''' runs Check_Manager_Access.
    ''' </summary>
    Private Sub CB_Manager_Clearance_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Manager_Clearance.CheckedChanged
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

    ''' <summary>
    ''' Builds the receipt in the Z_Receipt staging tables keyed by counter, then prints it and/or
    ''' opens the A4 form. Its database steps run outside any transaction, and it works from the
    ''' grid and totals as they stand after saving or loading.
    ''' </summary>
    Sub Print_Receipt()
        If CB_Print_Receipt.Checked = False And CB_Print_A4.Checked = False Then Exit Sub
        '*********************************
        'DELETE FROM RECEIPT TABLE
        '*********************************
        sql = " Delete Z_Receipt_Manager where Counter =@Counter "
        ' Clears this counter's earlier staging rows, in both the header and the detail table, so
        ' the report joins only this voucher's data.
        cmd = New SqlCommand(sql, con)
        AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " Delete Z_Receipt_Details_Manager where Counter =@Counter "
        cmd = New SqlCommand(sql, con)
        AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '***START OF PRINT
        Dim Music As String = T_Receipt_Number.Text
        ' From here on, T_Total_USD holds the grand total of cash, bank and cheques. Send_SMS
        ' relies on this: it adds the other totals itself only when neither print option ran.
        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Bank.Text) + CDbl(T_Total_Cheques.Text)
        ' The grand total is written out in English words for the receipt, using the USD currency
        ' set up in Load.
        Dim tw As New ToWord(Convert.ToDecimal(T_Total_USD.Text), currencies(0))
        Invoice_txt = tw.ConvertToEnglish
        sql = "Insert into Z_Receipt_Manager ( Counter,Entry_Date, Value_Date, PV_id, 
Total_USD,  C_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD,Remarks,Employee) values  (@Counter,@Entry_Date,@Value_Date,@PV_ID,
         @Total_USD,@C_ID,@Name ,
         @MOF,@Invoice_txt,@Phone,@Address,
         @Balance_USD,@Remarks,@Employee)"
        ' The header row carries the receipt number, client details, the amount in words and the
        ' client balance as saved. Value_Date comes from the date picker, while Entry_Date is the
        ' voucher key.
        cmd = New SqlCommand(sql, con)
        AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
        AddTextParameter(cmd, "@Entry_Date", Entry_Date)
        AddTextParameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
        AddTextParameter(cmd, "@PV_ID", Music)
        AddTextParameter(cmd, "@Total_USD", T_Total_USD.Text)
        AddTextParameter(cmd, "@C_ID", T_C_ID.Text)
        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
        AddTextParameter(cmd, "@MOF", MOF)
        AddTextParameter(cmd, "@Invoice_txt", Invoice_txt)
        AddTextParameter(cmd, "@Phone", Mobile)
        AddTextParameter(cmd, "@Address", Address)
        AddTextParameter(cmd, "@Balance_USD", T_Account_USD.Text)
        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Copies grid columns 2 to 10 of each payment row into the detail table. The loop stops
        ' before the last row, which is never a payment. Because the check comes after the body,
        ' the body runs at least once, so it expects at least one payment row.
        Dim h As Int16 = 0
        Do
            sql = "insert into Z_Receipt_DETAILS_Manager ( Counter,Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Account)"
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
            AddTextParameter(cmd, "@Amount_USD", DG_PMT(2, h).Value.ToString)
            AddTextParameter(cmd, "@Amount_LBP", DG_PMT(3, h).Value.ToString)
            AddTextParameter(cmd, "@Rate", DG_PMT(4, h).Value.ToString)
            AddTextParameter(cmd, "@Total_Amount", DG_PMT(5, h).Value.ToString)
            AddTextParameter(cmd, "@Payment_Type", DG_PMT(6, h).Value.ToString)
            AddTextParameter(cmd, "@Bank", DG_PMT(7, h).Value.ToString)
            AddTextParameter(cmd, "@Cheque_Number", DG_PMT(8, h).Value.ToString)
            AddTextParameter(cmd, "@Cash_Date", DG_PMT(9, h).Value.ToString)
            AddTextParameter(cmd, "@Account", DG_PMT(10, h).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            h += 1
        Loop Until h = DG_PMT.Rows().Count - 1
        ' The report query joins the staging header and details for this counter only. Any
        ' printing error is swallowed, so saving and closing still go ahead.
        Try
            If CB_Print_Receipt.Checked = True Then
                ' When the extra-copy setting is "1", the same receipt is sent to the cashier
                ' printer twice.
                If Frm_Main.Client_Vouchers_Extra_Copy.Trim = "1" Then
                    Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ 
                    where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "Receipt_Manager_DT", "CR_Client_PV_DS.rpt", Frm_Main.Printer_Cashier)
                    Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ 
                    where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "Receipt_Manager_DT", "CR_Client_PV_DS.rpt", Frm_Main.Printer_Cashier)
                Else
                    Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z ,Z_Receipt_Details_Manager ZZ 
                where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "Receipt_Manager_DT", "CR_Client_PV_DS.rpt", Frm_Main.Printer_Cashier)
                End If
            End If
        Catch Ex As Exception
        End Try

        ' The client's email is looked up first and handed to the A4 form before it is shown.
        If CB_Print_A4.Checked = True Then
            '******************************
            ' Print Account Voucher 
            '******************************
            ' The voucher is mailed to its client.
            cmd = New SqlCommand("select Email from Clients where ID=@ID", con)
            AddTextParameter(cmd, "@ID", T_C_ID.Text)
            con.Open()
            Frm_Print_Client_PV_A4.EMAIL = cmd.ExecuteScalar().ToString
            con.Close()
            Frm_Print_Client_PV_A4.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fills the bank and account combo boxes, reading each result through the DG_Drop grid. All
    ''' errors are swallowed, so a failure leaves the lists empty or partly filled.
    ''' </summary>
    Sub load_drop_down_lists()
#Region "load_drop_down_lists"
        Try
            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_Drop.DataSource = ds
            Try
                Dim i As Integer = 0
                ' Reads column 0 row by row until the index reaches the grid's row count. An empty
                ' result throws at once, and the catch just leaves the list empty.
                Do
                    CB_Bank.Items.Add(DG_Drop(0, i).Value.ToString)
                    i += 1
                Loop Until i = DG_Drop.Rows().Count
            Catch
            End Try

            CB_Account.Items.Clear()
            sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds8 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds8)
            con.Close()
            DG_Drop.DataSource = ds8
            Try
                Dim i As Integer = 0
                Do
                    CB_Account.Items.Add(DG_Drop(0, i).Value.ToString)
                    i += 1
                Loop Until i = DG_Drop.Rows().Count
            Catch
            End Try

        Catch
        End Try
#End Region
    End Sub

    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' Cash hides the cheque panel. Cheque shows it for the number, bank and cash date. The chosen
    ''' value is stored in Type for the insert in B_Add_Click.
    ''' </summary>
    Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            P1.Visible = True
            Type = "Cash"
            P_Cheque.Visible = False
        ElseIf RB_Cheque.Checked = True Then
            Type = "Cheque"
            P1.Visible = True
            P_Cheque.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Reloads the voucher's payment rows and recomputes the totals that Save_Payment and
    ''' Print_Receipt use. Detail rows flagged as deleted are left out.
    ''' </summary>
    Sub load_grid()
#Region "load_grid"
        ' A new voucher is found by Entry_Date and counter, because its rows still carry receipt
        ' number '0'. A reprint is found by receipt number. The main-currency label becomes the
        ' header of the amount column.
        If RECEIVER = "NEW" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "],Amount_LBP as [Amount Secondary],Rate,
            Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,SA.Account,SP.A_ID,Payment_Source from Client_PV_Details SP, Setup_Accounts SA where Sp.Entry_Date =@Entry_Date and counter=@Counter and SP.A_ID=SA.ID and Sp.Delete_Flag='0'"
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "] ,Amount_LBP as [Amount Secondary],
            Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,SA.Account,SP.A_ID,Payment_Source from Client_PV_Details SP, Setup_Accounts SA where Sp.Receipt_Number =@Receipt_Number and SP.A_ID=SA.ID and Sp.Delete_Flag='0' "
        End If
        cmd = New SqlCommand(sql, con)
        If RECEIVER = "NEW" Then
            AddTextParameter(cmd, "@Entry_Date", Entry_Date)
            AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
        ElseIf RECEIVER = "PRINT" Then
            AddTextParameter(cmd, "@Receipt_Number", T_Receipt_Number.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG_PMT.DataSource = ds
        Dim Music As String
        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"
        End With
        ' The indices used throughout put Id at 1, Amount at 2, Amount Secondary at 3, Rate at 4,
        ' Total_Amount at 5 and Payment_Type at 6, then Bank, Cheque_Number, CASH_DATE and Account
        ' at 7 to 10, and A_ID at 11. Id and A_ID are hidden.
        DG_PMT.Columns(1).Visible = False
        DG_PMT.Columns(11).Visible = False
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            DG_PMT.Columns(3).Visible = False
            DG_PMT.Columns(4).Visible = False
            DG_PMT.Columns(5).Visible = False
        End If
        ' Totals are restarted at "0" and rebuilt from the rows. Any error ends the loop silently
        ' and keeps the totals reached so far.
        Try
            T_Total_USD.Text = "0"
            T_Total_Cheques.Text = "0"
            T_Total_Bank.Text = "0"
            Total_CASH_MAIN = "0"
            Total_Cash_Secondary = "0"
            Dim h As Integer = 0
            Do
                DG_PMT.Rows(h).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows(h).Height = 29
                DG_PMT.Rows(h).DefaultCellStyle.ForeColor = Color.Black
                ' Each row's Total_Amount lands in one bucket. Cheques with A_ID "0" count as
                ' cheques, cheques drawn on an account count as bank, and everything else counts
                ' as cash. Example: cash 50, a cheque 30 with A_ID 0 and a cheque 20 with A_ID 7
                ' give USD 50, Cheques 30 and Bank 20.
                If DG_PMT(6, h).Value.ToString = "Cheque" Then
                    If DG_PMT(11, h).Value.ToString = "0" Then
                        T_Total_Cheques.Text = CDbl(T_Total_Cheques.Text) + CDbl(DG_PMT(5, h).Value.ToString)
                    Else
                        T_Total_Bank.Text = CDbl(T_Total_Bank.Text) + CDbl(DG_PMT(5, h).Value.ToString)
                    End If
                Else
                    T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG_PMT(5, h).Value.ToString)
                End If
                ' Warehouse cash sums the raw entered amounts, not the converted total, keeping
                ' main and secondary apart. Cash paid with source "Bank Account" is left out.
                If DG_PMT("Payment_Type", h).Value.ToString = "Cash" And DG_PMT("Payment_Source", h).Value.ToString <> "Bank Account" Then
                    Total_CASH_MAIN = CDbl(Total_CASH_MAIN) + CDbl(DG_PMT(2, h).Value.ToString)
                    Total_Cash_Secondary = CDbl(Total_Cash_Secondary) + CDbl(DG_PMT(3, h).Value.ToString)
                End If
                h += 1
            Loop Until h = DG_PMT.Rows().Count - 1
        Catch
        End Try
        Music = T_Total_USD.Text
        ' The save button shows only when at least one payment row exists besides the grid's last
        ' row.
        If Not DG_PMT.Rows.Count = 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If
#End Region
    End Sub

    ''' <summary>
    ''' Clears only the amount and cheque inputs. Source, method, account and rate stay as they are
    ''' for the next payment.
    ''' </summary>
    Sub Clear_Boxes()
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

    ''''''''''DELETE FROM DELET AND REFRESH GRID 
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' Clicking the last row does nothing. The handler acts on the first selected row, not on
        ' the clicked cell's row index.
        If DG_PMT.SelectedRows.Item(0).Index = DG_PMT.RowCount - 1 Then
            Exit Sub
        Else
            'Asking is he wants to remove the row from his list
            Dim answer As Object = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Payment Entry ?", 276, "Confirm Delete !")

            If answer = vbYes Then
                Try

                    ' The row update and the account reversal below share one transaction, so
                    ' either both happen or neither does.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction()
                    End If
                    Transaction_Failed = "0"
                    ' A soft delete: the row keeps its data but is flagged, dated and stamped with
                    ' the user, and load_grid no longer shows it.
                    sql = "update Client_PV_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Delete_Date", Now())
                    AddTextParameter(cmd, "@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                    AddTextParameter(cmd, "@ID", DG_PMT(1,
                    DG_PMT.SelectedRows.Item(0).Index).Value.ToString)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ' This local A_ID hides the field of the same name, so the account chosen in
                    ' CB_Account stays as it was.
                    Dim A_ID As String = DG_PMT(11, DG_PMT.SelectedRows.Item(0).Index).Value.ToString
                    If A_ID <> "0" Then
                        Dim Deleted_Amount As String = DG_PMT(5, DG_PMT.SelectedRows.Item(0).Index).Value.ToString
                        '*********************
                        '  UPDATE CASH ACCOUNT
                        '*********************
                        sql = " Select Balance from Setup_accounts where ID =@ID"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@ID", A_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim ds As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds)
                        DG_TEMP.DataSource = ds
                        A_Balance_Before = DG_TEMP(0, 0).Value.ToString
                        ' Reverses the credit that B_Add_Click made when the cheque was added.
                        ' Example: an account balance of 500 and a deleted total of 20 give 520,
                        ' logged as a debit in Bank_History.
                        A_Balance_After = CDbl(A_Balance_Before) + CDbl(Deleted_Amount)
                        sql = " Insert Into Bank_History (Name,Employee,warehouse, Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name ,@Employee,@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Delete Client PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Warehouse", CB_Warehouse.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@Entry_Date", Now())
                        AddTextParameter(cmd, "@Debit", Deleted_Amount)
                        AddTextParameter(cmd, "@Balance_Before", A_Balance_Before)
                        AddTextParameter(cmd, "@Balance_After", A_Balance_After)
                        AddTextParameter(cmd, "@S_ID", T_C_ID.Text)
                        AddTextParameter(cmd, "@R_ID", T_Receipt_Number.Text)
                        AddTextParameter(cmd, "@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Balance", A_Balance_After)
                        AddTextParameter(cmd, "@ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    transaction.Commit()
                Catch ex As Exception
                    If transaction IsNot Nothing Then transaction.Rollback()
                    If con.State = ConnectionState.Open Then con.Close()
                    Transaction_Failed = "1"
                    Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                Finally
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try
                ' The grid and totals are rebuilt only after a successful commit. After a failure
                ' the deleted row still shows.
                If Transaction_Failed = "0" Then
                    'Reload grid
                    load_grid()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (8) and the period (46), and refuses a second period. Other
    ''' characters, including a minus sign, are rejected.
    ''' </summary>
    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_AMOUNT_usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallowing every key makes the name read-only to the keyboard.
    ''' </summary>
    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The same digit, backspace and single-period rule as the main amount box.
    ''' </summary>
    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Amount_LBP.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub RB_Safe_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Bank_Account_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Bank_Account.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier.CheckedChanged
        RB_Load_Source()
    End Sub

    ''' <summary>
    ''' Cashier and Safe clear the chosen account and A_ID, so a later cheque is stored with A_ID
    ''' '0'. Bank Account allows only cheques and shows the account panel.
    ''' </summary>
    Sub RB_Load_Source()
        If RB_Cashier.Checked = True Then
            Source = "Cashier"
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
            CB_Account.Text = ""
            A_ID = ""
        ElseIf RB_Safe.Checked = True Then
            Source = "Safe"
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
            CB_Account.Text = ""
            A_ID = ""
        ElseIf RB_Bank_Account.Checked = True Then
            ' Checking RB_Cheque fires RB_LOAD, which shows the cheque panel and sets Type to
            ' "Cheque".
            Source = "Bank Account"
            RB_Cash.Enabled = False
            RB_Cheque.Checked = True
            P_Bank_Account.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Swallowing every key keeps the balance and total boxes read-only, because code fills them.
    ''' </summary>
    Private Sub T_Account_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_USD.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Rejects only the apostrophe (39); everything else is accepted.
    ''' </summary>
    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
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
    ''' Only backspace gets through, so a bank must be picked from the list rather than typed.
    ''' </summary>
    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Account_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the chosen account's id and balance. The id goes to the next cheque insert and to
    ''' the bank-balance update. On any error, A_ID becomes empty.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_TEMP.DataSource = ds
            A_ID = DG_TEMP(0, 0).Value.ToString
            A_Balance_Before = DG_TEMP(1, 0).Value.ToString
        Catch ex As Exception
            A_ID = ""
        End Try
    End Sub

    Private Sub T_ChequeNum_TextChanged(sender As Object, e As EventArgs) Handles T_ChequeNum.TextChanged

    End Sub

    ''' <summary>
    ''' Validates the inputs, converts the amount to the main currency, and inserts one detail row
    ''' with receipt number '0'. For a bank-account cheque it also reduces that account's balance
    ''' right away. The grid reloads only if all of this commits.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Exchange_Rate.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Exchange Rate is mandatory")
            Exit Sub
        End If
        ' The checks run in order and stop at the first failure: source (for a new voucher),
        ' amount, method, then the bank account for cheques drawn on one. The rate is checked
        ' before all of them.
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", vbInformation, "")
            Exit Sub
        ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Amount is mandatory", vbInformation, "")
            Exit Sub
        ElseIf RB_Cash.Checked = False And RB_Cheque.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Method is mandatory", vbInformation, "")
            Exit Sub
        ElseIf RB_Bank_Account.Checked = True And CB_Account.Text = "" And RB_Cheque.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Bank Account is mandatory", vbInformation, "")
            Exit Sub
        End If
        Dim Music As String
        Try

            ' The transaction starts before the field checks below, so a cheque that fails those
            ' checks still commits an empty transaction.
            If con.State = ConnectionState.Closed Then
                con.Open()
                transaction = con.BeginTransaction()
            End If
            Transaction_Failed = "0"
            ' An empty amount box becomes "0", so the conversion and the insert always get
            ' numbers.
            If T_AMOUNT_usd.Text = "" Then
                T_AMOUNT_usd.Text = "0"
            End If
            If T_Amount_LBP.Text = "" Then
                T_Amount_LBP.Text = "0"
            End If
            Music = T_Exchange_Rate.Text
            If Frm_Main.Currency_Control = "Multiply" Then
                ' Multiply mode gives main + secondary × rate; otherwise it is main + secondary ÷
                ' rate, rounded to 3 decimals. Example: 10 main and 150000 secondary at a rate of
                ' 15000 in divide mode give 10 + 10 = 20.
                Converted_Amount = CDbl(T_AMOUNT_usd.Text) + (CDbl(T_Amount_LBP.Text) * CDbl(T_Exchange_Rate.Text))
                Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
            Else
                Converted_Amount = CDbl(T_AMOUNT_usd.Text) + (CDbl(T_Amount_LBP.Text) / CDbl(T_Exchange_Rate.Text))
                Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
            End If
            If RB_Cash.Checked = True Then
                Music = T_Exchange_Rate.Text
                ' Cash rows carry A_ID '0' and receipt number '0'. Save_Payment later sets the
                ' real receipt number through the Entry_Date and counter match.
                sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,A_ID) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0','0')"
                cmd = New SqlCommand(sql, con)
                AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                AddTextParameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                AddTextParameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                AddTextParameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                AddTextParameter(cmd, "@Rate", T_Exchange_Rate.Text)
                AddTextParameter(cmd, "@Total_Amount", Converted_Amount)
                AddTextParameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                AddTextParameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                AddTextParameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                AddTextParameter(cmd, "@Payment_Type", Type)
                AddTextParameter(cmd, "@Payment_Source", Source)
                AddTextParameter(cmd, "@C_ID", T_C_ID.Text)
                AddTextParameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            ElseIf RB_Cheque.Checked = True Then
                ' Outside a bank-account source, a cheque needs both its number and its bank. A
                ' failure here sets Transaction_Failed, which keeps the entered values on screen.
                If T_ChequeNum.Text = "" And Not RB_Bank_Account.Checked = "True" Then
                    Cls_Other_Functions.LocalizedMsgBox("Cheque Number is mandatory", vbInformation, "")
                    Transaction_Failed = "1"
                ElseIf CB_Bank.Text = "" And Not RB_Bank_Account.Checked = "True" Then
                    Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", vbInformation, "")
                    Transaction_Failed = "1"
                Else
                    ' With no account selected the row stores '0'. The @A_ID parameter is added
                    ' only when an account was chosen, matching the SQL text picked here.
                    If A_ID = "" Then
                        sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"
                    Else
                        sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"
                    End If
                    cmd = New SqlCommand(sql, con)
                    AddTextParameter(cmd, "@Entry_Date", Entry_Date)
                    AddTextParameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    AddTextParameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    AddTextParameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    AddTextParameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    AddTextParameter(cmd, "@Total_Amount", Converted_Amount)
                    AddTextParameter(cmd, "@Cheque_Number", T_ChequeNum.Text)
                    AddTextParameter(cmd, "@Bank", CB_Bank.Text)
                    AddTextParameter(cmd, "@Cash_Date", DTP_Cash_Date.Text)
                    If A_ID <> "" Then
                        AddTextParameter(cmd, "@A_ID", A_ID)
                    End If
                    AddTextParameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    AddTextParameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    AddTextParameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    AddTextParameter(cmd, "@Payment_Type", Type)
                    AddTextParameter(cmd, "@Payment_Source", Source)
                    AddTextParameter(cmd, "@C_ID", T_C_ID.Text)
                    AddTextParameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    AddTextParameter(cmd, "@Counter", Frm_Main.Counter)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    '*********************************
                    '*CHANGE BALANCE OF BANK ACCOUNT**
                    '*********************************
                    If RB_Bank_Account.Checked = True Then
                        '*********************
                        '  UPDATE CASH ACCOUNT
                        '*********************
                        sql = " Select Balance from Setup_accounts where ID =@ID"
                        ' The account balance is re-read inside the transaction rather than taken
                        ' from the value cached when the account was selected.
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@ID", A_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim ds As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(ds)
                        DG_TEMP.DataSource = ds
                        A_Balance_Before = DG_TEMP(0, 0).Value.ToString
                        ' Example: a balance of 500 and a converted amount of 20 give 480, logged
                        ' as a credit in Bank_History. At this point R_ID still holds whatever
                        ' T_Receipt_Number shows.
                        A_Balance_After = A_Balance_Before - Converted_Amount
                        sql = " Insert Into Bank_History (Name,Employee,warehouse, Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name ,@Employee,@Warehouse,@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Client PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Name", Replace(T_NAME.Text, "'", ""))
                        AddTextParameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                        AddTextParameter(cmd, "@Warehouse", CB_Warehouse.Text)
                        AddTextParameter(cmd, "@Remarks", T_Remarks.Text)
                        AddTextParameter(cmd, "@Entry_Date", Now())
                        AddTextParameter(cmd, "@Credit", Converted_Amount)
                        AddTextParameter(cmd, "@Balance_Before", A_Balance_Before)
                        AddTextParameter(cmd, "@Balance_After", A_Balance_After)
                        AddTextParameter(cmd, "@S_ID", T_C_ID.Text)
                        AddTextParameter(cmd, "@R_ID", T_Receipt_Number.Text)
                        AddTextParameter(cmd, "@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                        cmd = New SqlCommand(sql, con)
                        AddTextParameter(cmd, "@Balance", A_Balance_After)
                        AddTextParameter(cmd, "@ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                End If
            End If
            ' Commits the detail row and any account change together.
            transaction.Commit()
        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try

        ' On success the grid and totals reload and the amount inputs clear. The save button shows
        ' once a payment row exists.
        If Transaction_Failed = "0" Then
            'Reload grid          
            load_grid()
            'Clear all text boxes
            Clear_Boxes()
            If Not DG_PMT.Rows.Count = 1 Then
                B_Save_Close.Visible = True
            Else
                B_Save_Close.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves (for a new voucher), prints, sends the SMS and closes. If there are no payment rows,
    ''' it does nothing.
    ''' </summary>
    Private Sub B_Saveandprint_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        If DG_PMT.RowCount = 1 Then
            Exit Sub
        End If
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' The button stays hidden while this runs. Save_Payment shows it again if the save fails.
        B_Save_Close.Visible = False
        ' Printing and the SMS run only after a successful commit, so they report the saved
        ' balance and receipt number.
        If RECEIVER = "NEW" Then
            Save_Payment()
            If Transaction_Failed = "1" Then
                Exit Sub
            End If
            Print_Receipt()
            Send_SMS()
            Me.Close()
        ElseIf RECEIVER = "PRINT" Then
            ' A reprint changes no balances. It rebuilds the receipt from the rows loaded in Load.
            Print_Receipt()
            Send_SMS()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Texts the client the amount paid and the balance, and the gold balance when it is above
    ''' zero. The message is sent only when the mobile number can be put into a dialable form.
    ''' </summary>
    Sub Send_SMS()
        If CB_Send_SMS.Checked = True Then
            Dim Music As String
            ' When neither print option ran, T_Total_USD still holds only the cash total, so the
            ' bank and cheque totals are added here. This matches what Print_Receipt does and
            ' avoids counting them twice.
            If CB_Print_Receipt.Checked = False And CB_Print_A4.Checked = False Then T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Bank.Text) + CDbl(T_Total_Cheques.Text)
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            ' The next bulk id is the table's maximum plus one, or 1 when the table is empty. It
            ' is passed to the sending call.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim ds9 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds9)
            con.Close()
            DG_TEMP.DataSource = ds9
            Bulk_ID = DG_TEMP(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If
            Music = Mobile
            ' An 8-character number starting with "03" drops its leading 0 and gets "961" in
            ' front: "03123456" becomes "9613123456". Other 8-character numbers get "961" added as
            ' they are. Longer numbers are kept as they are, and shorter ones end the method
            ' without sending.
            If Mobile.StartsWith("03") = True And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                Exit Sub
            End If
            '***********************************
            '***********GET GOLD BALANCE
            '***********************************
            sql = "Select  Account_Balance_Gold from clients where id=@ID"
            ' Reads the client's gold balance only to decide whether the message gets a gold line.
            cmd = New SqlCommand(sql, con)
            AddTextParameter(cmd, "@ID", T_C_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds222 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds222)
            con.Close()
            Music = ds222.Rows(0).ItemArray(0)
            If Music > 0 Then
                SMS_Body = "Dear " & T_NAME.Text & " " & SMS_Body & vbNewLine & "You have Received (USD):" & T_Total_USD.Text & vbNewLine & "Balance(USD):" & T_Account_USD.Text & vbNewLine & "Balance(Gold): " & Music & "(g)"
            Else
                SMS_Body = "Dear " & T_NAME.Text & " " & SMS_Body & vbNewLine & "You have Received (USD):" & T_Total_USD.Text & vbNewLine & "Balance(USD):" & T_Account_USD.Text
            End If
            ' Numbers now starting with "961" go through FnSendSMSType3. Any other number longer
            ' than 8 characters goes through the international call.
            If Mobile.StartsWith("961") = True Then
                Music = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
            ElseIf Mobile.Length > 8 Then
                Music = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blocks only the apostrophe in remarks.
    ''' </summary>
    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Not Asc(e.KeyChar) = 39 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe, and pressing Enter submits the code to Check_Manager_Access.
    ''' </summary>
    Private Sub T_Access_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Access_Card.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Check_Manager_Access()
        End If
    End Sub

    ''' <summary>
    ''' Accepts the code only when exactly one user has it. Access_Right 1 or 2 clears the approval
    ''' panel and enables saving. 0 is refused with a message, and any other value does nothing.
    ''' </summary>
    Sub Check_Manager_Access()
        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG_TEMP.DataSource = ds
        Dim Find_Flag As Integer = DG_TEMP(0, 0).Value
        If Find_Flag = 1 Then
            sql = " select Access_Right,User_Name from users where Code =@Code"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
            adp = New SqlDataAdapter(cmd)
            Dim ds2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds2)
            con.Close()
            DG_TEMP.DataSource = ds2
            Dim Access As Integer = DG_TEMP(0, 0).Value
            ' Hides the code entry and unticks the clearance box, which also hides the field
            ' through its CheckedChanged handler.
            If Access = 2 Or Access = "1" Then
                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                CB_Manager_Clearance.Checked = False
                B_Save_Close.Enabled = True
            ElseIf Access = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Access is allowed for managers only", vbInformation, "")
                T_Access_Card.Clear()
            End If

        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Access Code", vbInformation, "")
            T_Access_Card.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Every parameter passes through here as a string, with Nothing replaced by an empty string.
    ''' Numbers and dates given to it are turned into text first, and the database converts them to
    ''' the column types.
    ''' </summary>
    Private Sub AddTextParameter(command As SqlCommand, name As String, value As String)
        command.Parameters.AddWithValue(name, If(value, ""))
    End Sub


End Class
