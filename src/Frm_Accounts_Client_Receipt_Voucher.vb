' Records a client's receipt voucher against SQL Server in two stages. Each Add inserts one cash,
' card or cheque row into Client_Payment_Details with receipt number '0', keyed by the form's
' Entry_Date and the main form's Counter. After each insert, load_grid re-reads those rows and
' rebuilds the running totals. Save then allocates a receipt number and, in one transaction,
' stamps it on those rows, credits the client's balance, appends a Funds snapshot, updates the
' warehouse accounts and writes fund statements; printing and SMS follow only after that commit.
' In "PRINT" mode the same form reloads a saved voucher by receipt number for reprinting, and most
' shared state lives in form fields set and read in a fixed order.
Imports System.Data.SqlClient
Imports System.Net
Imports System.Xml

''' <summary>
''' Load reads RECEIVER, Cash_Receiver and CASH_Receiver_Type as soon as the form opens, so callers
''' must set these public fields, along with Mobile, Address, Email and Invoice_ID where used,
''' before showing it.
''' </summary>
Public Class Frm_Accounts_Client_Receipt_Voucher

    ''' <summary>
    ''' One SQL string, connection, command and adapter are shared by every method, so each step
    ''' overwrites the previous command. con is opened and closed around each statement, except
    ''' inside the Add, delete and Save transactions where it stays open until commit or rollback.
    ''' </summary>
    Dim sql, sql2, sql3 As String
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    Private temp As Double
    ''' <summary>
    ''' Becomes 1 after a committed save, or on opening in PRINT mode; FormClosing compares it with
    ''' 1 to decide whether to block closing.
    ''' </summary>
    Private save As Integer
    Public Email As String
    Public Shopify_Payment_Type As String
    ''' <summary>
    ''' RECEIVER selects the mode: "NEW" collects and saves payments, while "PRINT" reloads an
    ''' already saved voucher through T_Receipt_Number for reprinting.
    ''' </summary>
    Public R_ID, RECEIVER As String
    ''' <summary>
    ''' Credit_Card_ID, Credit_Card_Rate and A_ID come from the Setup_Cards_Type row of the chosen
    ''' card type and are reset to empty strings when no row matches. The Add step refuses a card
    ''' payment while A_ID is empty.
    ''' </summary>
    Public Credit_Card_Rate As String
    Public Credit_Card_ID As String
    Public A_ID As String
    Public Accumulated_Paid_Amount As String
    Public Accumulated_Total_Amount As String
    ''' <summary>
    ''' Text of the moment a new voucher was opened. Together with Frm_Main.Counter it identifies
    ''' this voucher's payment rows and card bank-history rows until Save_Payment stamps them with a
    ''' receipt number.
    ''' </summary>
    Dim Entry_Date As String
    ''' <summary>
    ''' Payment_Type stored with each added row; RB_LOAD sets it to CASH, CREDIT CARD or CHEQUE.
    ''' </summary>
    Dim Type As String
    Dim Source As String
    Dim Invoice_txt_G As String
    Dim Card_Rate As String
    Dim Safe_Gold_21K As String
    Dim Safe_Gold_22K As String
    Dim Safe_Gold_995 As String
    Dim Safe_Secondary As String
    Dim Safe_Gold_14K As String
    Dim Safe_Gold_24K As String
    Public Invoice_ID As String
    Public Total_Visa As String
    Public Safe_Cheques_Before As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    Public Safe_Usd_Before As String
    Public Safe_Gold_Before As String
    Public Safe_Gold_After As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Cashier_Usd_After As String
    Public Invoice_txt As String
    Public Mobile As String
    Public Address As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Converted_Amount As String
    Public A_Balance_Before As String
    Public A_Balance_After As String
    ''' <summary>
    ''' Holds the currency passed to ToWord when the amount is written in words; Load adds the only
    ''' entry, so Print_Receipt depends on Load having run.
    ''' </summary>
    Private currencies As New List(Of CurrencyInfo)
    Dim RV_Amount As String
    Dim C_ID_BC, SO_ID_BC As String
    ''' <summary>
    ''' Directory through FTP_PASSWORD are filled by Load from the first XML_WRITER_CONFIG row when
    ''' the XML writer option is on. Directory is joined to the file name with no separator added,
    ''' so it needs its own trailing one.
    ''' </summary>
    Dim Directory As String
    Dim MOF As String
    Dim INV_PREFIX As String
    Dim FTP_URL As String
    Dim FTP_USERNAME As String
    Dim FTP_PASSWORD As String
    Dim INV_NUMBER As String
    Dim Default_Rate, Currency_Label As String
    ''' <summary>
    ''' Transaction begun by the Add, delete and Save steps. Every command run while it is open gets
    ''' it assigned, because SqlCommand refuses to execute on a connection with a pending local
    ''' transaction unless the command carries it.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' Holds "0" or "1": each transactional step resets it to "0" and sets "1" in its Catch, and
    ''' callers read it afterwards to skip follow-up work such as reloading, printing or closing.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    ''' <summary>
    ''' Rebuilt by load_grid. Total_CASH_MAIN and Total_Cash_Secondary add the raw main and
    ''' secondary amounts of CASH rows only, while Total_Amount is cash plus card plus cheques in
    ''' main-currency terms.
    ''' </summary>
    Dim Total_CASH_MAIN, Total_Cash_Secondary As String
    Dim Total_Amount As String
    Dim Bulk_ID As String
    Dim SMS_Body As String
    Dim Total_Balance, Total_Debit, Total_Credit As String
    ''' <summary>
    ''' Warehouse id and account balances read by B_Saveandprint_Click before Save_Payment. Each
    ''' After value is its Before value plus this voucher's matching amount.
    ''' </summary>
    Dim WH_ID As String
    Dim WH_Account_USD_Before As String
    Dim WH_Account_USD_After As String
    Dim WH_Account_Cheques_Before As String
    Dim WH_Account_Cheques_After As String
    Dim WH_Account_Sec_Before As String
    Dim WH_Account_Sec_After As String
    ''' <summary>
    ''' When Cash_Receiver is "True", Load adds one payment and saves at once without user input;
    ''' CASH_Receiver_Type chooses between the cash branch and the two card branches.
    ''' </summary>
    Public Cash_Receiver As String
    Public CASH_Receiver_Type As String
    ''' <summary>
    ''' Looks up the chosen card type's id, fee rate and linked bank account, which the card branch
    ''' of B_Add1_Click stores with the payment, so this must run before Add.
    ''' </summary>
    Private Sub CB_Card_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Card_Type.SelectedIndexChanged

        sql = "select ID,Rate,A_ID from Setup_Cards_Type where delete_flag='0' and Card_Type=@Card_Type "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@Card_Type", CB_Card_Type.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The result goes through the hidden DG_TEMP grid and is read by (column, row), so columns
        ' 0, 1 and 2 are ID, Rate and A_ID in the select's order.
        DG_TEMP.DataSource = dt

        If dt.Rows.Count > 0 Then
            Credit_Card_ID = DG_TEMP(0, 0).Value.ToString
            Credit_Card_Rate = DG_TEMP(1, 0).Value.ToString
            A_ID = DG_TEMP(2, 0).Value.ToString
        Else
            Credit_Card_ID = ""
            Credit_Card_Rate = ""
            A_ID = ""
        End If

    End Sub

    ''' <summary>
    ''' The guard skips the call fired while Load binds the DataSource, because DisplayMember is
    ''' still empty at that moment.
    ''' </summary>
    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged
        If CB_Warehouse.DisplayMember <> "" Then

            sql = " select Default_Rate,Currency_Label FROM Setup_warehouses Where Delete_Flag='0' 
            
            and Warehouse=@Warehouse  "
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' This needs a matching active warehouse row, since dt.Rows(0) throws when the query
            ' returns none.
            Default_Rate = dt.Rows(0).Item("Default_Rate").ToString
            Currency_Label = dt.Rows(0).Item("Currency_Label").ToString

            ' Default_Rate is text compared with the number 1, so VB compares it numerically. A
            ' warehouse with its own rate, say 1500, puts that rate and its currency label on the
            ' form and disables the main-currency amount box, so payments are entered in the
            ' secondary currency only. A rate of 1 restores the main form's buy rate and label and
            ' re-enables the box.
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

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged

    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    ''' <summary>
    ''' Every keystroke is swallowed, so the balance box is filled only by code.
    ''' </summary>
    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Commits the whole voucher in one transaction. Beforehand, load_grid must have set the totals
    ''' and B_Saveandprint_Click must have set WH_ID and the WH_*_Before balances. A failure rolls
    ''' everything back, shows the Save button again and leaves Transaction_Failed at "1". Printing
    ''' and SMS run only after a successful commit, outside the transaction, on the same closed
    ''' connection.
    ''' </summary>
    Public Sub Save_Payment()

        Try
            ' Closing first makes sure BeginTransaction starts on a freshly opened connection, not
            ' on one an earlier step left open.
            If con.State = ConnectionState.Open Then con.Close()
            con.Open()

            transaction = con.BeginTransaction()
            Transaction_Failed = "0"

            'find latest balance in client statement 
            sql = " Select account_balance from Clients where ID=@ID "
            ' The stored balance is re-read inside the transaction, so the new balance is computed
            ' from the database value rather than from the figure the form displayed.
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@ID", T_C_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)

            T_Account_USD.Text = dt.Rows(0).ItemArray(0)
            T_Account_USD.Text = dt.Rows(0).ItemArray(0)
            Balance_Before = T_Account_USD.Text

            'Update receipt number
            sql = "Insert into Client_Payment_Ref_Number (Dummy_Field)
values ('') ; SELECT SCOPE_IDENTITY()"
            ' Inserting a placeholder row and returning SCOPE_IDENTITY gives the next receipt
            ' number, which is shown in T_Receipt_Number and used as the key by every later step.
            cmd = New SqlCommand(sql, con)
            cmd.Transaction = transaction
            T_Receipt_Number.Text = cmd.ExecuteScalar

            ' Both variants stamp every row of this voucher, those matching Entry_Date and
            ' Counter, with the receipt number, remarks, warehouse and user; the invoice variant
            ' also sets I_ID.
            If Invoice_ID <> "" Then

                sql = "Update Client_Payment_Details set Remarks=@Remarks,warehouse=@Warehouse , Modified_By =@Modified_By, I_ID=@I_ID, Payment_Source=@Payment_Source,Receipt_Number =@Receipt_Number where entry_date =@Entry_Date and counter=@Counter"
            Else
                sql = "Update Client_Payment_Details set  Remarks=@Remarks,warehouse=@Warehouse ,  Modified_By =@Modified_By, Payment_Source=@Payment_Source,Receipt_Number =@Receipt_Number where entry_date =@Entry_Date and counter=@Counter"
            End If

            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
            Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
            Add_Parameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            ' @I_ID is added only when the SQL chosen above contains it.
            If Invoice_ID <> "" Then
                Add_Parameter(cmd, "@I_ID", Invoice_ID)
            End If
            Add_Parameter(cmd, "@Payment_Source", Source)
            Add_Parameter(cmd, "@Receipt_Number", T_Receipt_Number.Text)
            Add_Parameter(cmd, "@Entry_Date", Entry_Date)
            Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            'Insert new Account Statment
            T_Account_USD.Text = Balance_Before - T_Total.Text - T_Total_Cheques.Text
            Dim Statement As String = T_Remarks.Text & " - Total Cash:" & T_Total.Text & " - Total Cheques" & T_Total_Cheques.Text
            ' The per-currency cash totals are strings compared numerically with 0, and each is
            ' appended to the statement remark only when it is non-zero.
            If Total_CASH_MAIN <> 0 Then
                Statement = Statement & " Total " & Frm_Main.Main_Currency_Label & ": " & Total_CASH_MAIN
            End If
            If Total_Cash_Secondary <> 0 Then
                Statement = Statement & " Total " & Frm_Main.Secondary_Currency_Label & ": " & Total_Cash_Secondary
            End If
            ' Statement row for the client: Debit is 0, Credit is the full voucher total, and R_ID
            ' links it to the receipt number.
            sql = " Insert Into Client_Statement ( warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Warehouse,@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Receipt Voucher',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
            Add_Parameter(cmd, "@Remarks", Statement)
            Add_Parameter(cmd, "@Entry_Date", Now)
            Add_Parameter(cmd, "@Credit", Total_Amount)
            Add_Parameter(cmd, "@Balance_Before", Balance_Before)
            Add_Parameter(cmd, "@Balance_After", T_Account_USD.Text)
            Add_Parameter(cmd, "@C_ID", T_C_ID.Text)
            Add_Parameter(cmd, "@R_ID", T_Receipt_Number.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            sql = "Update Clients set Last_Transaction_Date=@Last_Transaction_Date,
        account_balance = @Account_Balance where id= @ID"
            ' Writes the new balance back so that the next voucher starts from it.
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Last_Transaction_Date", Now())
            Add_Parameter(cmd, "@Account_Balance", T_Account_USD.Text)
            Add_Parameter(cmd, "@ID", T_C_ID.Text)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            'find total paid by visa
            sql = "select sum(total_amount) from Client_Payment_Details where receipt_number =@Receipt_Number and payment_type='CREDIT CARD' and delete_flag='0'"
            ' Card rows of this receipt are found through the receipt number just stamped on them.
            ' With none, SUM returns NULL, which reads as empty text and becomes "0" on the next
            ' line.
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Receipt_Number", T_Receipt_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_total_visa As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_total_visa)
            DG_Drop.DataSource = dt_total_visa
            Total_Visa = DG_Drop(0, 0).Value.ToString

            If Total_Visa = "" Then Total_Visa = "0"
            'Main Safe ()
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_22K,Safe_Gold_995,Safe_Secondary  from Funds order by ID desc"
            ' Only row 0 of the result is used, which is the newest Funds row. Its columns are
            ' read by position: 0 Safe_Usd, 1 Safe_Gold_18K, 5 Cashier_Usd, 6 Safe_Cheques, 7
            ' Cashier_Cheques, 10 Safe_Secondary.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_funds As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_funds)
            DG_Drop.DataSource = dt_funds

            Safe_Usd_Before = DG_Drop(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop(4, 0).Value.ToString
            Cashier_Usd_Before = DG_Drop(5, 0).Value.ToString
            ' Card amounts are taken back out of the cashier cash. With T_Total 150 of which 50
            ' was by card, Cashier_Usd rises by 100.
            Cashier_Usd_After = Cashier_Usd_Before + CDbl(T_Total.Text) - Total_Visa

            ' Only the cashier cash and cheque columns change; every other column is carried into
            ' the new snapshot as read.
            Safe_Gold_After = Safe_Gold_Before

            Safe_Cheques_Before = DG_Drop(6, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop(7, 0).Value.ToString
            Safe_Gold_22K = DG_Drop(8, 0).Value.ToString
            Safe_Gold_995 = DG_Drop(9, 0).Value.ToString
            Safe_Secondary = DG_Drop(10, 0).Value.ToString
            Safe_Cheques_After = Safe_Cheques_Before
            ' Cheques are added in full to the cashier cheque balance, while the safe cheque
            ' balance is copied unchanged.
            Cashier_Cheques_After = Cashier_Cheques_Before + CDbl(T_Total_Cheques.Text)

            'Warehouses Accounts 
            If Frm_Main.Secondary_Currency_Warehouse_Funds.Trim = "0" Then
                ' When secondary warehouse funds are off ("0"), the warehouse's main account takes
                ' the non-card total in main-currency terms, and one MONEY statement records it if
                ' it is non-zero.
                WH_Account_USD_After = WH_Account_USD_Before + CDbl(T_Total.Text) - Total_Visa
                WH_Account_Cheques_After = WH_Account_Cheques_Before + CDbl(T_Total_Cheques.Text)

                'update warehouse
                sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "', 
                    Account_Cheques='" & WH_Account_Cheques_After & "'
                    where Id='" & WH_ID & "' "
                ' Sets the warehouse's running cash and cheque accounts to the After values
                ' computed above.
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
                ' This is the same net figure the cashier receives, the non-card total; no
                ' warehouse statement row is written when it is zero.
                If T_Total.Text - Total_Visa <> 0 Then
                    Dim amount As String = T_Total.Text - Total_Visa
                    'Insert Warehouse Statement
                    sql = " Insert Into Warehouse_Fund_Statement ( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                    Add_Parameter(cmd, "@WH_ID", WH_ID)
                    Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Debit", amount)
                    Add_Parameter(cmd, "@Balance_Before", WH_Account_USD_Before)
                    Add_Parameter(cmd, "@Balance_After", WH_Account_USD_After)
                    Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If
            Else

                ' With separate secondary funds, CASH rows' raw main amounts go to Account_USD and
                ' their raw secondary amounts to Account_Secondary, without conversion. Card and
                ' non-cash rows change neither account here.
                WH_Account_Sec_After = WH_Account_Sec_Before + CDbl(Total_Cash_Secondary)
                WH_Account_USD_After = WH_Account_USD_Before + CDbl(Total_CASH_MAIN)
                WH_Account_Cheques_After = WH_Account_Cheques_Before + CDbl(T_Total_Cheques.Text)
                'update warehouse
                sql = "Update Setup_Warehouses set Account_USD='" & WH_Account_USD_After & "', 
                    Account_Cheques='" & WH_Account_Cheques_After & "', 
                    Account_Secondary='" & WH_Account_Sec_After & "'
                    where Id='" & WH_ID & "' "
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                'Insert Warehouse Statement for cash primary currency
                If Total_CASH_MAIN <> 0 Then
                    ' MONEY statement for main-currency cash, written only when that total is
                    ' non-zero, using the main account's before and after balances.
                    sql = " Insert Into Warehouse_Fund_Statement ( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'MONEY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                    Add_Parameter(cmd, "@WH_ID", WH_ID)
                    Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Debit", Total_CASH_MAIN)
                    Add_Parameter(cmd, "@Balance_Before", WH_Account_USD_Before)
                    Add_Parameter(cmd, "@Balance_After", WH_Account_USD_After)
                    Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If


                'insert warehouse statement for cash secondary currency
                If Total_Cash_Secondary <> 0 Then
                    ' The secondary statement uses Account MONEY SECONDARY and the secondary
                    ' account's before and after balances.
                    sql = " Insert Into Warehouse_Fund_Statement ( Employee,Remarks,WH_ID,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'MONEY SECONDARY',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                    Add_Parameter(cmd, "@WH_ID", WH_ID)
                    Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Debit", Total_Cash_Secondary)
                    Add_Parameter(cmd, "@Balance_Before", WH_Account_Sec_Before)
                    Add_Parameter(cmd, "@Balance_After", WH_Account_Sec_After)
                    Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            End If

            'Insert Warehouse statement for cheques
            If T_Total_Cheques.Text <> "0" Then

                ' Runs in either warehouse mode. T_Total_Cheques stays "0" when load_grid summed
                ' no cheque rows, so this text comparison skips the row in that case.
                sql = " Insert Into Warehouse_Fund_Statement (Employee,Remarks,WH_ID,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@WH_ID,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                Add_Parameter(cmd, "@WH_ID", WH_ID)
                Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Parameter(cmd, "@Debit", T_Total_Cheques.Text)
                Add_Parameter(cmd, "@Balance_Before", WH_Account_Cheques_Before)
                Add_Parameter(cmd, "@Balance_After", WH_Account_Cheques_After)
                Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            'insert into funds
            sql = "Insert into funds(Safe_Usd,Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
            ' Adds a new snapshot row instead of updating the old one. It holds the previous row's
            ' values with the new cashier cash and cheque balances, stamped with Entry_Date and
            ' the user.
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Safe_Usd", Safe_Usd_Before)
            Add_Parameter(cmd, "@Safe_Secondary", Safe_Secondary)
            Add_Parameter(cmd, "@Safe_Gold_18K", Safe_Gold_After)
            Add_Parameter(cmd, "@Safe_Gold_21K", Safe_Gold_21K)
            Add_Parameter(cmd, "@Safe_Gold_14K", Safe_Gold_14K)
            Add_Parameter(cmd, "@Safe_Gold_24K", Safe_Gold_24K)
            Add_Parameter(cmd, "@Safe_Gold_22K", Safe_Gold_22K)
            Add_Parameter(cmd, "@Safe_Gold_995", Safe_Gold_995)
            Add_Parameter(cmd, "@Cashier_Usd", Cashier_Usd_After)
            Add_Parameter(cmd, "@Safe_Cheques", Safe_Cheques_After)
            Add_Parameter(cmd, "@Cashier_Cheques", Cashier_Cheques_After)
            Add_Parameter(cmd, "@Last_Modified", Entry_Date)
            Add_Parameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Cashier fund statement for net cash, the same amount as the warehouse MONEY row,
            ' using Cashier_Usd before and after.
            If T_Total.Text - Total_Visa <> 0 Then
                Dim amount1 As String = T_Total.Text - Total_Visa
                'Insert Cashier Safe  Statement for USD CASH
                sql = " Insert Into Fund_Statement (Employee,Remarks, Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'MONEY',@Notes,'3')"

                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Parameter(cmd, "@Debit", amount1)
                Add_Parameter(cmd, "@Balance_Before", Cashier_Usd_Before)
                Add_Parameter(cmd, "@Balance_After", Cashier_Usd_After)
                Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            'Insert Cashier Safe  Statement for cheques
            If T_Total_Cheques.Text <> "0" Then
                ' Cashier cheque statement, written under the same "0" test as the warehouse
                ' cheque row.
                sql = " Insert Into Fund_Statement (Employee,Remarks,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Remarks,@Name,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',N'CHEQUES',@Notes,'3')"

                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Parameter(cmd, "@Debit", T_Total_Cheques.Text)
                Add_Parameter(cmd, "@Balance_Before", Cashier_Cheques_Before)
                Add_Parameter(cmd, "@Balance_After", Cashier_Cheques_After)
                Add_Parameter(cmd, "@Notes", T_Receipt_Number.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If
            'update bank history if cash was deposited to warehouse account
            sql = "Update Bank_History set R_ID = @R_ID where entry_date=@Entry_Date"
            ' Card payments added earlier wrote Bank_History rows with this Entry_Date and R_ID
            ' '0', and this statement gives them the receipt number. It matches on the Entry_Date
            ' text alone.
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@R_ID", T_Receipt_Number.Text)
            Add_Parameter(cmd, "@Entry_Date", Entry_Date)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            If Invoice_ID <> "" Then
                'Update Order receipt Flag
                sql = "Update Order_Main set payment_Flag='1' where I_ID =@I_ID"
                ' Marks the linked order as paid when the voucher was opened for an invoice.
                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@I_ID", Invoice_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' This runs before Commit, so an exception while creating the folder or writing the
            ' file rolls the whole voucher back. Upload errors are caught inside FtpUploadFile and
            ' do not roll anything back.
            If Frm_Main.RV_XML_Writer.Trim = "1" Then
                Write_RV_In_XML()
            End If


            transaction.Commit()
            ' save is an Integer, so "1" is converted to 1, the value FormClosing checks.
            save = "1"

        Catch ex As Exception
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            LocalizedMsgBox("Operation Failed.")
            ' B_Saveandprint_Click hid the Save button before calling here, so it is shown again
            ' to allow a retry.
            B_Save_Close.Visible = True

        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' Printing and SMS read the form as the save left it, including the new balance in
        ' T_Account_USD. Print_Receipt runs first because it adds the cheques into T_Total, and
        ' Send_SMS relies on that.
        If Transaction_Failed = "0" Then
            Print_Receipt()
            Send_SMS()
        End If


    End Sub


    ''' <summary>
    ''' Writes a one-voucher XML file, opens its folder and uploads it by FTP. The name is
    ''' INV_PREFIX followed by a 14-digit yyyyMMddHHmmss stamp, and the same name is appended to
    ''' FTP_URL. The method sets the INV_NUMBER field, which createNode also reads, so the name must
    ''' be built before createNode runs.
    ''' </summary>
    Public Sub Write_RV_In_XML()

        Dim nowSweden As DateTime = Now
        Dim folderName As String = Directory 'Your Folder Name
        If System.IO.Directory.Exists(folderName) = False Then
            System.IO.Directory.CreateDirectory(folderName)
        End If
        INV_NUMBER = INV_PREFIX & Now.ToString("yyyyMMddHHmmss")
        Dim writer As XmlTextWriter = New XmlTextWriter(folderName & INV_NUMBER & ".xml", System.Text.Encoding.UTF8)
        writer.WriteStartDocument(True)
        writer.Formatting = Formatting.Indented
        writer.Indentation = 2
        writer.WriteStartElement("zed")
        ' The root element zed receives the MOF value, today's date and T_Total. The quoted
        ' slashes in the format are literal, so the date uses / whatever the culture's date
        ' separator.
        createNode(MOF, nowSweden.ToString("MM'/'dd'/'yyyy"), T_Total.Text, writer)
        writer.WriteEndElement()
        writer.WriteEndDocument()
        writer.Close()

        ' Process.Start on a folder path opens that folder in the system's file browser.
        Process.Start(Directory)
        Dim filetoupload = folderName & INV_NUMBER & ".xml"
        Dim ftpuri = INV_NUMBER & ".xml"
        FtpUploadFile(filetoupload, FTP_URL & ftpuri,
        FTP_USERNAME, FTP_PASSWORD)
    End Sub
    ''' <summary>
    ''' Uploads the file's bytes with an FTP upload request, setting ContentLength to the byte count
    ''' first. Any failure shows its message and returns; success shows a confirmation. The caller
    ''' therefore never receives an exception from here.
    ''' </summary>
    Private Sub FtpUploadFile(filetoupload As String, ftpuri As String, ftpusername As String, ftppassword As String)
        Dim ftpreq As FtpWebRequest = FtpWebRequest.Create(ftpuri)
        Try
            ftpreq.Method = WebRequestMethods.Ftp.UploadFile
            ftpreq.Credentials = New NetworkCredential(ftpusername, ftppassword)
            Dim data As Byte() = IO.File.ReadAllBytes(filetoupload)
            ftpreq.ContentLength = data.Length
            Using stream As IO.Stream = ftpreq.GetRequestStream()
                stream.Write(data, 0, data.Length)
                stream.Close()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        MessageBox.Show("File Uploaded Successfully")
    End Sub
    ''' <summary>
    ''' Writes four sibling elements under the current element: no from pID, invoice_no from the
    ''' INV_NUMBER field, zdate from pName and amount from pPrice. Write_RV_In_XML passes MOF, the
    ''' formatted date and the cash total in those three parameters.
    ''' </summary>
    Private Sub createNode(ByVal pID As String, ByVal pName As String, ByVal pPrice As String, ByVal writer As XmlTextWriter)
        writer.WriteStartElement("no")
        writer.WriteString(pID)
        writer.WriteEndElement()
        writer.WriteStartElement("invoice_no")
        writer.WriteString(INV_NUMBER)
        writer.WriteEndElement()
        writer.WriteStartElement("zdate")
        writer.WriteString(pName)
        writer.WriteEndElement()
        writer.WriteStartElement("amount")
        writer.WriteString(pPrice)
        writer.WriteEndElement()

    End Sub

    ''' <summary>
    ''' Stages the voucher in Z_Receipt_Manager and Z_Receipt_Details_Manager keyed by Counter, then
    ''' prints it directly, opens an A4, dynamic or gift-voucher form, or both. Nothing happens
    ''' unless one of the three print boxes is checked. Staging runs outside any transaction, with
    ''' one open and close per statement.
    ''' </summary>
    Public Sub Print_Receipt()

        If CB_Print_Receipt.Checked = True Or CB_Print_A4.Checked = True Or CB_Gift_Voucher.Checked = True Then
            Dim converter As ToWord
            ' Clears this counter's earlier staging rows first, because the report query joins
            ' both tables on Counter and would otherwise pick up an older voucher.
            sql = " Delete Z_Receipt_Manager where Counter =@Counter "
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = " Delete Z_Receipt_Details_Manager where Counter =@Counter "
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Dim SV_no As String
            SV_no = T_Receipt_Number.Text
            ' T_Total is overwritten with cash and card plus cheques, for example 150 + 80 = 230.
            ' It stays that way for Total_USD below and for Send_SMS.
            T_Total.Text = T_Total.Text + CDbl(T_Total_Cheques.Text)
            ' currencies(0) is the USD entry added in Load. The words are those of the whole
            ' amount, cheques included.
            converter = New ToWord(Convert.ToDecimal(T_Total.Text), currencies(0))
            Invoice_txt = converter.ConvertToEnglish
            sql = "Insert into Z_Receipt_Manager (Counter, Entry_Date, Value_Date, RV_id, Total_USD, C_ID, Name, Invoice_txt, Phone,Address, Balance_USD,Remarks,Employee) values  (@Counter,@Entry_Date,@Value_Date,@RV_id,@Total_USD,@C_ID,@Name,
         @Invoice_txt,@Phone,
         @Address,@Balance_USD,
         @Remarks,@Employee
            )"
            cmd = New SqlCommand(sql, con)
            Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
            Add_Parameter(cmd, "@Entry_Date", Entry_Date)
            Add_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
            Add_Parameter(cmd, "@RV_id", SV_no)
            Add_Parameter(cmd, "@Total_USD", T_Total.Text)
            Add_Parameter(cmd, "@C_ID", T_C_ID.Text)
            Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
            Add_Parameter(cmd, "@Invoice_txt", Invoice_txt)
            Add_Parameter(cmd, "@Phone", Mobile)
            Add_Parameter(cmd, "@Address", Address)
            Add_Parameter(cmd, "@Balance_USD", T_Account_USD.Text)
            Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
            Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Copies each payment row into the details table. It reads rows 0 through Count−2,
            ' treating the grid's last row as not data, and expects at least one data row. Indexes
            ' 2 to 10 go to the amounts, rate, total, type, bank, cheque number, cash date and
            ' account, and Card_Type is read by column name.
            Dim I As Int16
            I = 0

            Do
                sql = "insert into Z_Receipt_DETAILS_Manager (Counter, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account,Credit_Card_Type) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,
                 @Cash_Date,
                 @Account, @Credit_Card_Type
                 
                  )"

                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
                Add_Parameter(cmd, "@Amount_USD", DG_PMT.Item(2, I).Value.ToString)
                Add_Parameter(cmd, "@Amount_LBP", DG_PMT.Item(3, I).Value.ToString)
                Add_Parameter(cmd, "@Rate", DG_PMT.Item(4, I).Value.ToString)
                Add_Parameter(cmd, "@Total_Amount", DG_PMT.Item(5, I).Value.ToString)
                Add_Parameter(cmd, "@Payment_Type", DG_PMT.Item(6, I).Value.ToString)
                Add_Parameter(cmd, "@Bank", DG_PMT.Item(7, I).Value.ToString)
                Add_Parameter(cmd, "@Cheque_Number", DG_PMT.Item(8, I).Value.ToString)
                Add_Parameter(cmd, "@Cash_Date", DG_PMT.Item(9, I).Value.ToString)
                Add_Parameter(cmd, "@Account", DG_PMT.Item(10, I).Value.ToString)
                Add_Parameter(cmd, "@Credit_Card_Type", DG_PMT.Item("Card_Type", I).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                I = I + 1
            Loop Until I = DG_PMT.Rows.Count - 1

            Try
                ' With the extra-copy option the same report goes to the cashier printer twice.
                ' The empty Catch below swallows any printing error, so the A4 step still runs.
                If CB_Print_Receipt.Checked = True Then
                    If Frm_Main.Client_Vouchers_Extra_Copy.Trim = "1" Then
                        Fn_Print_Direct_CR("select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_RV_Manager_DS.rpt", Frm_Main.Printer_Cashier)
                        Fn_Print_Direct_CR("select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_RV_Manager_DS.rpt", Frm_Main.Printer_Cashier)

                    Else
                        Fn_Print_Direct_CR("select * from 
                        Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                    Where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_Cashier_DT", "CR_RV_Manager_DS.rpt", Frm_Main.Printer_Cashier)


                    End If
                End If
            Catch
            End Try

            ' Dynamic layouts take precedence, and the Gift flag is set on the dynamic form only
            ' when that box is checked. Otherwise the gift form or the plain A4 form opens, each
            ' given the client's Email.
            If CB_Print_A4.Checked = True Or CB_Gift_Voucher.Checked = True Then
                If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                    Frm_Print_RV_A4_Dynamic.Email = Email
                    If CB_Gift_Voucher.Checked Then
                        Frm_Print_RV_A4_Dynamic.Gift = "1"
                    End If
                    Frm_Print_RV_A4_Dynamic.Show()
                ElseIf CB_Gift_Voucher.Checked Then
                    Frm_Print_Gift_Voucher.Email = Email
                    Frm_Print_Gift_Voucher.Show()
                Else
                    Frm_Print_RV_A4.Email = Email
                    Frm_Print_RV_A4.Show()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Blocks closing while payments exist but the voucher is unsaved. RowCount 1 means the grid
    ''' holds only its blank row, and save is 1 after a commit or in PRINT mode.
    ''' </summary>
    Private Sub Frm_Client_Payment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If save <> 1 And DG_PMT.RowCount <> 1 Then
            LocalizedMsgBox("You need to save before closing", vbInformation, "")
            e.Cancel = True

        End If
    End Sub

    ''' <summary>
    ''' Prepares the form and its connection, then acts on the caller-set fields: RECEIVER picks new
    ''' entry or reprint, and Cash_Receiver runs a full add and save. The order matters. The card
    ''' list and the currency entry must exist before the automatic path picks a card type or
    ''' prints, and the warehouse list must be bound before B_Saveandprint_Click looks up
    ''' CB_Warehouse.Text.
    ''' </summary>
    Private Sub Frm_Client_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        ApplyHoverTranslations(Me)

        save = 0
        con = New SqlConnection
        ' The connection string is the first appSettings entry of the application configuration.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_SELL
        If Frm_Main.Override_Exchange_Rate = "1" Then
            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True

        End If
        If Frm_Main.Print_RV_A4.Trim = "1" Then
            CB_Print_A4.Checked = True
        End If
        ' The secondary-currency controls are hidden when that feature is off, and also for the
        ' one business name tested here.
        If Frm_Main.Secondary_Currency_Feature <> "1" Or Frm_Main.Business_Name = "Example Jewelry House" Then
            L_Exchange_Rate.Visible = False
            T_Exchange_Rate.Visible = False
            L_Secondary_Currency.Visible = False
            T_Amount_LBP.Visible = False
        End If

        L_Main_Currency.Text = Frm_Main.Main_Currency_Label
        L_Secondary_Currency.Text = Frm_Main.Secondary_Currency_Label
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        load_drop_down_lists()
        RB_LOAD()
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else

            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False

        End If

        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If

        ' Setting DataSource fires SelectedIndexChanged before DisplayMember is set, and the
        ' warehouse handler skips that first call.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' A new voucher stamps Entry_Date now; every payment row added in this session carries
        ' that value.
        If RECEIVER = "NEW" Then
            Entry_Date = Now()
            Balance_Before = T_Account_USD.Text
        ElseIf RECEIVER = "PRINT" Then
            ' A reprint prints the voucher's date, which its look-up put in DTP_Entry_Date.
            Entry_Date = DTP_Entry_Date.Text
            ' A reprint is already saved, so closing is allowed and adding is disabled. load_grid
            ' finds the rows by T_Receipt_Number, which must already hold the receipt number.
            save = 1
            B_Add.Enabled = False
            DG_PMT.ReadOnly = True
            load_grid()

        End If
        If Frm_Main.Send_SMS_RV_Auto.Trim = "1" Then
            CB_Send_SMS.Checked = True
        Else
            CB_Send_SMS.Checked = False
        End If
        If Frm_Main.Print_Receipt_Voucher.Trim = "1" Then
            CB_Print_Receipt.Checked = True
        End If
        ' Automatic receipt: Add inserts one row and Save commits, prints and closes. The amount
        ' boxes must already hold a value, or Add stops at its mandatory-amount check.
        If Cash_Receiver = "True" Then
            If CASH_Receiver_Type = "CASH" Then

                RB_Cash.Checked = True
                B_Add1_Click(Nothing, Nothing)
                B_Saveandprint_Click(Nothing, Nothing)
            ElseIf CASH_Receiver_Type = "VISA" Or CASH_Receiver_Type = "SHOPIFY" Then
                RB_Credit_Card.Checked = True
                If CASH_Receiver_Type = "SHOPIFY" Then
                    CB_Card_Type.Text = Shopify_Payment_Type

                Else
                    ' With no card type given, the first entry of the list loaded above is used.
                    ' Its id, rate and account are fetched exactly as
                    ' CB_Card_Type_SelectedIndexChanged does.
                    If CB_Card_Type.Text = "" Then
                        CB_Card_Type.Text = CB_Card_Type.Items(0)
                    End If
                    sql = "select ID,Rate,A_ID from Setup_Cards_Type where delete_flag='0' and Card_Type=@Card_Type "
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Card_Type", CB_Card_Type.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    con.Close()
                    DG_TEMP.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        Credit_Card_ID = DG_TEMP(0, 0).Value.ToString
                        Credit_Card_Rate = DG_TEMP(1, 0).Value.ToString
                        A_ID = DG_TEMP(2, 0).Value.ToString
                    Else
                        Credit_Card_ID = ""
                        Credit_Card_Rate = ""
                        A_ID = ""
                    End If

                End If
                B_Add1_Click(Nothing, Nothing)
                B_Saveandprint_Click(Nothing, Nothing)
            End If

        End If
        ' When approval is on and the user is not Admin, Save stays disabled until
        ' Check_Manager_Access accepts a manager's code.
        If Frm_Main.RV_PV_Approval = "1" And Frm_Main.User_Profile <> "Admin" Then
            P_Manager.Visible = True
            B_Save_Close.Enabled = False
        Else
            P_Manager.Visible = False
            B_Save_Close.Enabled = True
        End If

        If Frm_Main.RV_XML_Writer.Trim = "1" Then
            ' Uses the first XML_WRITER_CONFIG row by id. When the option is on, dt.Rows(0) needs
            ' at least one row to exist.
            sql = "Select Directory, MOF, INV_PREFIX, FTP_URL, FTP_USERNAME, FTP_PASSWORD
FROM     XML_WRITER_CONFIG order by id asc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Directory = dt.Rows(0).Item("Directory").ToString
            MOF = dt.Rows(0).Item("MOF").ToString
            INV_PREFIX = dt.Rows(0).Item("INV_PREFIX").ToString
            FTP_URL = dt.Rows(0).Item("FTP_URL").ToString
            FTP_USERNAME = dt.Rows(0).Item("FTP_USERNAME").ToString
            FTP_PASSWORD = dt.Rows(0).Item("FTP_PASSWORD").ToString

        End If

    End Sub
    ''' <summary>
    ''' Fills the bank and card-type lists by routing each query through the hidden DG_Drop grid.
    ''' Each loop reads rows 0 to Count−2, and any error stops that list silently with the items
    ''' already added.
    ''' </summary>
    Sub load_drop_down_lists()

        Try
            'Bank
            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_bank As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_bank)
            con.Close()
            DG_Drop.DataSource = dt_bank

            Try
                Dim Cnt As Integer = 0
                Do
                    CB_Bank.Items.Add(DG_Drop(0, Cnt).Value.ToString)
                    Cnt = Cnt + 1
                Loop Until Cnt = DG_Drop.Rows.Count - 1
            Catch
            End Try


            'Credit card types

            CB_Card_Type.Items.Clear()
            sql = " select Card_Type FROM Setup_Cards_Type where delete_flag='0' order by card_Type asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_crdit_card As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_crdit_card)
            con.Close()
            DG_Drop.DataSource = dt_crdit_card

            Try
                Dim Cnt As Integer = 0
                Do
                    CB_Card_Type.Items.Add(DG_Drop(0, Cnt).Value.ToString)
                    Cnt = Cnt + 1
                Loop Until Cnt = DG_Drop.Rows.Count - 1
            Catch
            End Try

        Catch
        End Try

    End Sub

    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Cheque_CheckedChanged_1(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Credit_Card_CheckedChanged_1(sender As Object, e As EventArgs) Handles RB_Credit_Card.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Shows the panels for the checked payment method and sets Type, the Payment_Type stored with
    ''' the next added row. If no option is checked, Type keeps its last value.
    ''' </summary>
    Sub RB_LOAD()

        If RB_Cash.Checked = True Then
            P1.Visible = True
            P_Cheque.Visible = False
            P_Credit_Cards.Visible = False
            P_Card_Ending.Visible = False
            Type = "CASH"
        ElseIf RB_Credit_Card.Checked = True Then
            Type = "CREDIT CARD"
            P1.Visible = True
            P_Cheque.Visible = False
            P_Credit_Cards.Visible = True
            P_Card_Ending.Visible = True
        ElseIf RB_Cheque.Checked = True Then
            Type = "CHEQUE"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Credit_Cards.Visible = False
            P_Card_Ending.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Empties the entry boxes after a successful Add so that the next payment starts blank.
    ''' </summary>
    Public Sub Clear_Boxes()
        T_AMOUNT_usd.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""
        CB_Card_Type.Text = ""
        T_Card_Number.Clear()
    End Sub

    ''' <summary>
    ''' Rebinds DG_PMT to this voucher's live payment rows and recomputes every total that
    ''' Save_Payment, Print_Receipt and the remaining-balance box use, so it must run after each
    ''' insert or delete. NEW mode selects rows by Entry_Date and Counter, PRINT mode by receipt
    ''' number, and rows with delete_flag 1 are left out.
    ''' </summary>
    Public Sub load_grid()
        If RECEIVER = "NEW" Then
            ' The main-amount column is named from the configured label, for example [Amount USD].
            ' The code below reads columns by index, so the label does not affect it.
            sql = " select SP.Id,Amount_USD as [Amount " & Frm_Main.Main_Currency_Label & "] ,
Amount_LBP as [Amount Secondary],Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID
,Card_Rate  , 
			Card_Type  ,
				(Select SA.Account
			from Setup_Accounts sa
			where  sp.A_ID =sa.ID) as [BANK ACCOUNT]
            from Client_Payment_Details SP where Sp.Entry_Date =@Entry_Date and counter=@Counter and delete_Flag='0'"
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_USD  as [Amount " & Frm_Main.Main_Currency_Label & "] ,
            Amount_LBP as [Amount Secondary],Rate,Total_Amount,Payment_Type,
            Bank,Cheque_Number,CASH_DATE,A_ID,Card_Rate, 
			Card_Type  , 
			(Select SA.Account
			from Setup_Accounts sa
			where  sp.A_ID =sa.ID) as [BANK ACCOUNT]
            from Client_Payment_Details SP where Sp.Receipt_Number =@Receipt_Number 
            and delete_Flag='0'"
        End If

        cmd = New SqlCommand(sql, con)
        If RECEIVER = "NEW" Then
            Add_Parameter(cmd, "@Entry_Date", Entry_Date)
            Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
        ElseIf RECEIVER = "PRINT" Then
            Add_Parameter(cmd, "@Receipt_Number", T_Receipt_Number.Text)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt_search As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_search)
        con.Close()
        DG_PMT.DataSource = dt_search
        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"
            ' Index 1, which the delete handler reads as the row Id, is hidden.
            DG_PMT.Columns(1).Visible = False
            If Frm_Main.Secondary_Currency_Feature <> "1" Then
                DG_PMT.Columns(3).Visible = False
                DG_PMT.Columns(4).Visible = False
                DG_PMT.Columns(5).Visible = False
            End If
        End With

        Try
            T_Total.Text = "0"
            T_Total_Cheques.Text = "0"
            Total_CASH_MAIN = "0"
            Total_Cash_Secondary = "0"

            ' Every row except the grid's last is restyled and summed. CHEQUE rows add
            ' Total_Amount to T_Total_Cheques, every other row adds it to T_Total, and CASH rows
            ' also add their raw main and secondary amounts. Example: cash 100, card 50 and cheque
            ' 80 give T_Total 150, T_Total_Cheques 80 and Total_CASH_MAIN 100.
            Dim i As Integer = 0
            Do
                DG_PMT.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows(i).Height = 29
                DG_PMT.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                If DG_PMT(6, i).Value.ToString = "CHEQUE" Then
                    T_Total_Cheques.Text = T_Total_Cheques.Text + CDbl(DG_PMT(5, i).Value)
                Else
                    T_Total.Text = T_Total.Text + CDbl(DG_PMT(5, i).Value)
                End If

                If DG_PMT("Payment_Type", i).Value.ToString = "CASH" Then
                    Total_CASH_MAIN = Total_CASH_MAIN + CDbl(DG_PMT(2, i).Value)
                    Total_Cash_Secondary = Total_Cash_Secondary + CDbl(DG_PMT(3, i).Value)

                End If

                i = i + 1
            Loop Until i = DG_PMT.Rows.Count - 1
        Catch ex As Exception

        End Try

        ' Save is offered only when at least one payment row exists besides the blank last row.
        If DG_PMT.Rows.Count <> 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If

        ' Total_Amount is cash and card plus cheques, 230 in the example above. T_Total_Remaining
        ' is the displayed balance minus that figure, rounded to 2 places, and a non-numeric
        ' balance leaves the box unchanged.
        Total_Amount = T_Total.Text + CDbl(T_Total_Cheques.Text)
        Try
            T_Total_Remaining.Text = Math.Round(T_Account_USD.Text - Total_Amount, 2)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()

    End Sub
    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()

    End Sub


    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' Acts only on a row other than the grid's blank last row, and never in PRINT mode, where
        ' the voucher is already saved.
        If DG_PMT.SelectedRows(0).Index <> DG_PMT.RowCount - 1 And RECEIVER <> "PRINT" Then

            Dim Message, Title, Style, Response
            Message = "Are you sure you want to Delete the Payment Entry ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2       '  Define buttons.
            Title = "Confirm Delete !"   '  Define title.
            Response = LocalizedMsgBox(Message, Style, Title)

            If Response = vbYes Then
                ' Index 5 holds the row's Total_Amount in main-currency terms.
                Dim Amount As Double = DG_PMT(5, DG_PMT.SelectedRows(0).Index).Value.ToString
                Try
                    Try
                        ' A new transaction begins only when the connection is closed; otherwise
                        ' the commands use the transaction field as it stands.
                        If con.State = ConnectionState.Closed Then
                            con.Open()
                            transaction = con.BeginTransaction()
                        End If
                        Transaction_Failed = "0"

                        ' Soft delete: the row stays in the table with delete_flag 1, the date and
                        ' the user, and load_grid leaves it out from then on.
                        sql = "update Client_payment_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter(cmd, "@Delete_Date", Now())
                        Add_Parameter(cmd, "@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter(cmd, "@ID", DG_PMT(1, DG_PMT.SelectedRows(0).Index).Value.ToString)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' For a card row, index 10 holds the A_ID and index 11 the Card_Rate saved
                        ' when the payment was added, so the reversal uses the original account
                        ' and fee.
                        If DG_PMT(6, DG_PMT.SelectedRows(0).Index).Value.ToString = "CREDIT CARD" Then
                            A_ID = DG_PMT(10, DG_PMT.SelectedRows(0).Index).Value.ToString
                            Credit_Card_Rate = DG_PMT(11, DG_PMT.SelectedRows(0).Index).Value.ToString

                            sql = " Select Balance from Setup_accounts where id =@ID "
                            cmd = New SqlCommand(sql, con)
                            Add_Parameter(cmd, "@ID", A_ID)
                            adp = New SqlDataAdapter(cmd)
                            Dim A_Balance_Before, A_Balance_After As String
                            Dim dt As New DataTable
                            cmd.Transaction = transaction
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_TEMP.DataSource = dt

                            A_Balance_Before = DG_TEMP(0, 0).Value.ToString
                            ' This reverses exactly what Add credited. A Total_Amount of 200 at
                            ' card rate 3 takes 194 off the account, for example 1194 − 194 =
                            ' 1000.
                            Amount = Amount - Amount * Credit_Card_Rate * 0.01
                            A_Balance_After = A_Balance_Before - Amount

                            sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                            cmd = New SqlCommand(sql, con)
                            Add_Parameter(cmd, "@Balance", A_Balance_After)
                            Add_Parameter(cmd, "@ID", A_ID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            ' The reversal is logged as a Credit with Reference 'RV-Delete' and
                            ' R_ID '0', dated now rather than with Entry_Date.
                            sql = " Insert Into Bank_History (Name,Employee,warehouse,remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'RV-Delete',@S_ID,'0',@A_ID,'')"
                            cmd = New SqlCommand(sql, con)
                            Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                            Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                            Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                            Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                            Add_Parameter(cmd, "@Entry_Date", Now())
                            Add_Parameter(cmd, "@Credit", Amount)
                            Add_Parameter(cmd, "@Balance_Before", A_Balance_Before)
                            Add_Parameter(cmd, "@Balance_After", A_Balance_After)
                            Add_Parameter(cmd, "@S_ID", T_C_ID.Text)
                            Add_Parameter(cmd, "@A_ID", A_ID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If

                        transaction.Commit()

                    Catch ex As Exception
                        If transaction IsNot Nothing Then transaction.Rollback()
                        If con.State = ConnectionState.Open Then con.Close()
                        Transaction_Failed = "1"
                        LocalizedMsgBox("Operation Failed.")

                    End Try

                Finally
                    If con.State = ConnectionState.Open Then con.Close()
                End Try
                ' The grid is reloaded only after a committed delete, so the totals drop the
                ' removed row.
                If Transaction_Failed = "0" Then
                    load_grid()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Accepts digits, backspace and '-'. It also accepts the decimal point, because the
    ''' Keys.Delete value equals the character code of '.'. The inner check then rejects a second
    ''' point, so with "12.5" typed another '.' is swallowed.
    ''' </summary>
    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Or e.KeyChar = "-" Then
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
    ''' Blocks typing so that the client name is set only by code.
    ''' </summary>
    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Bank_KeyPress1(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Credit_Card_KeyPress1(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same filter as T_USD_KeyPress, applied to the secondary amount.
    ''' </summary>
    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Or e.KeyChar = "-" Then
            If e.KeyChar = "." Then
                If T_Amount_LBP.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only backspace is allowed, so a card type is picked from the list or cleared, never typed.
    ''' </summary>
    Private Sub CB_Card_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Card_Type.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the bank box: pick from the list or clear with backspace.
    ''' </summary>
    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rejects only the single-quote character, code 39; every other key is typed normally.
    ''' </summary>
    Private Sub T_ChequeNum_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
        If Asc(e.KeyChar) <> 39 Then

            e.Handled = False
        Else

            e.Handled = True
        End If
    End Sub

    Private Sub T_ChequeNum_TextChanged(sender As Object, e As EventArgs) Handles T_ChequeNum.TextChanged

    End Sub

    ''' <summary>
    ''' Same single-quote filter for the card number.
    ''' </summary>
    Private Sub T_Card_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Card_Number.KeyPress
        If Asc(e.KeyChar) <> 39 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Card_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Card_Number.TextChanged

    End Sub

    Private Sub T_AMOUNT_usd_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_usd.TextChanged

    End Sub

    Private Sub CB_Bank_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Bank.SelectedIndexChanged

    End Sub

    Private Sub P_Card_Ending_Paint(sender As Object, e As PaintEventArgs) Handles P_Card_Ending.Paint

    End Sub

    ''' <summary>
    ''' Validates the entry, converts it to main currency and inserts one Client_Payment_Details row
    ''' with receipt number '0' inside a transaction. A card payment also credits the linked bank
    ''' account and logs it in Bank_History with R_ID '0', and Save_Payment later stamps both. On
    ''' success it reloads the grid and clears the inputs. Load and B_Saveandprint_Click also call
    ''' it directly with Nothing arguments.
    ''' </summary>
    Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add.Click

        If T_Exchange_Rate.Text = "" Then
            LocalizedMsgBox("Exchange rate is mandatory")
            Exit Sub
        End If
        If T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
            LocalizedMsgBox("Payment Amount is mandatory", vbInformation, "")
            Exit Sub
        End If
        If RB_Cash.Checked = False And RB_Cheque.Checked = False And RB_Credit_Card.Checked = False And RB_Credit_Card.Checked = False Then
            LocalizedMsgBox("Payment Method is mandatory", vbInformation, "")
            Exit Sub
        End If
        If RB_Credit_Card.Checked = True Then
            If CB_Card_Type.Text = "" Or A_ID = "" Then
                LocalizedMsgBox("Card Type is mandatory", vbInformation, "")
                Exit Sub
            End If
        ElseIf RB_Cheque.Checked = True Then
            If T_ChequeNum.Text = "" Or CB_Bank.Text = "" Then
                LocalizedMsgBox("Checque details are mandatory", vbInformation, "")
                Exit Sub
            End If
        End If

        Try
            Try
                If con.State = ConnectionState.Closed Then
                    con.Open()
                    transaction = con.BeginTransaction()
                End If
                Transaction_Failed = "0"
                ' Empty amount boxes become "0", so the arithmetic below and the stored values are
                ' numeric.
                If T_AMOUNT_usd.Text = "" Then
                    T_AMOUNT_usd.Text = "0"
                End If
                If T_Amount_LBP.Text = "" Then
                    T_Amount_LBP.Text = "0"
                End If
                ' Currency_Control sets how the secondary amount becomes main currency. With main
                ' 10, secondary 3000 and rate 1500, "Multiply" gives 10 + 3000×1500, and any other
                ' value gives 10 + 3000/1500 = 12. The '+' is numeric because its right operand is
                ' a Double, and the result is rounded to 3 decimals.
                If Frm_Main.Currency_Control = "Multiply" Then
                    Converted_Amount = T_AMOUNT_usd.Text + T_Amount_LBP.Text * T_Exchange_Rate.Text
                    Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                Else
                    Converted_Amount = T_AMOUNT_usd.Text + T_Amount_LBP.Text / T_Exchange_Rate.Text
                    Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                End If

                If RB_Cash.Checked = True Then
                    Dim Exchange_Rate As String = T_Exchange_Rate.Text
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"

                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Parameter(cmd, "@Payment_Type", Type)
                    Add_Parameter(cmd, "@Payment_Source", Source)
                    Add_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                ElseIf RB_Credit_Card.Checked = True Then
                    Dim Exchange_Rate As String = T_Exchange_Rate.Text
                    ' The bank account receives the converted amount less Credit_Card_Rate
                    ' percent, so 200 at rate 3 gives 194, while Total_Amount still records the
                    ' full 200.
                    Dim Amount_After_Card_Rate As String = Converted_Amount - Converted_Amount * Credit_Card_Rate * 0.01
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Card_Type,Card_Number,Credit_Card_Id,Card_Rate,A_ID,Amount_After_Card_Rate,Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Card_Type,@Card_Number,@Credit_Card_Id,@Card_Rate,@A_ID,@Amount_After_Card_Rate,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"

                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Parameter(cmd, "@Card_Type", CB_Card_Type.Text)
                    Add_Parameter(cmd, "@Card_Number", T_Card_Number.Text)
                    Add_Parameter(cmd, "@Credit_Card_Id", Credit_Card_ID)
                    Add_Parameter(cmd, "@Card_Rate", Credit_Card_Rate)
                    Add_Parameter(cmd, "@A_ID", A_ID)
                    Add_Parameter(cmd, "@Amount_After_Card_Rate", Amount_After_Card_Rate)
                    Add_Parameter(cmd, "@Payment_Type", Type)
                    Add_Parameter(cmd, "@Payment_Source", Source)
                    Add_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    'Insert into Bank History
                    sql = " Select Balance from Setup_accounts where id =@ID "
                    ' The account's balance is read inside the transaction and the fee-reduced
                    ' amount is added to it, for example 1000 + 194 = 1194.
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@ID", A_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_TEMP.DataSource = dt

                    Dim A_Balance_Before As String = DG_TEMP(0, 0).Value.ToString
                    Dim A_Balance_After As String = CDbl(A_Balance_Before) + CDbl(Amount_After_Card_Rate)

                    sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Balance", A_Balance_After)
                    Add_Parameter(cmd, "@ID", A_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' Logged with Reference 'RV' and R_ID '0'. Save_Payment fills in R_ID by
                    ' matching this Entry_Date.
                    sql = " Insert Into Bank_History ( Name,Employee,warehouse,remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'RV',@S_ID,'0',@A_ID,'')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                    Add_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                    Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                    Add_Parameter(cmd, "@Remarks", T_Remarks.Text)
                    Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Parameter(cmd, "@Debit", Amount_After_Card_Rate)
                    Add_Parameter(cmd, "@Balance_Before", A_Balance_Before)
                    Add_Parameter(cmd, "@Balance_After", A_Balance_After)
                    Add_Parameter(cmd, "@S_ID", T_C_ID.Text)
                    Add_Parameter(cmd, "@A_ID", A_ID)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                ElseIf RB_Cheque.Checked = True Then
                    If T_ChequeNum.Text = "" Then
                        LocalizedMsgBox("Cheque Number is mandatory", vbInformation, "")
                    ElseIf CB_Bank.Text = "" Then
                        LocalizedMsgBox("Bank Selection is mandatory", vbInformation, "")
                    Else
                        sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter(cmd, "@Entry_Date", Entry_Date)
                        Add_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                        Add_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                        Add_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                        Add_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                        Add_Parameter(cmd, "@Total_Amount", Converted_Amount)
                        Add_Parameter(cmd, "@Cheque_Number", T_ChequeNum.Text)
                        Add_Parameter(cmd, "@Bank", CB_Bank.Text)
                        Add_Parameter(cmd, "@Cash_Date", DTP_Cash_Date.Text)
                        Add_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                        Add_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                        Add_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                        Add_Parameter(cmd, "@Payment_Type", Type)
                        Add_Parameter(cmd, "@Payment_Source", Source)
                        Add_Parameter(cmd, "@C_ID", T_C_ID.Text)
                        Add_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter(cmd, "@Counter", Frm_Main.Counter)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If

                End If

                transaction.Commit()

            Catch ex As Exception
                If transaction IsNot Nothing Then transaction.Rollback()
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                LocalizedMsgBox("Operation Failed.")

            End Try
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' After a committed insert the grid and totals are refreshed, and Save becomes visible
        ' once a data row exists.
        If Transaction_Failed = "0" Then
            load_grid()
            Clear_Boxes()
            If DG_PMT.Rows.Count <> 1 Then
                B_Save_Close.Visible = True
            Else
                B_Save_Close.Visible = False
            End If
        End If

    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Finalises the voucher. It loads the warehouse id and account balances that Save_Payment
    ''' needs, then either saves and closes (NEW) or reprints, sends the SMS and closes (PRINT). If
    ''' no payment row exists yet, the amount in the boxes is validated and added first, so a single
    ''' payment can be entered and saved with one click.
    ''' </summary>
    Public Sub B_Saveandprint_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        ' An empty warehouse falls back to the main form's default before the lookup.
        If CB_Warehouse.Text = "" Then
            CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        End If
        sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary
                    from Setup_Warehouses 
                    where Warehouse=@Warehouse and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        If dt.Rows.Count = 0 Then
            LocalizedMsgBox("Warehouse Is Mandatory")
            Exit Sub
        End If

        ' Values are held as text and become numbers only in Save_Payment's arithmetic.
        WH_ID = dt.Rows(0).ItemArray(0)
        WH_Account_USD_Before = dt.Rows(0).ItemArray(1)
        WH_Account_Cheques_Before = dt.Rows(0).ItemArray(2)
        WH_Account_Sec_Before = dt.Rows(0).ItemArray(3)

        If DG_PMT.RowCount <> 1 Then
            ' Hidden before saving so a second click cannot start another save; Save_Payment shows
            ' it again after a failure.
            B_Save_Close.Visible = False

            If RECEIVER = "NEW" Then
                Save_Payment()
                ' After a failed save the form stays open, so the rows can be saved again.
                If Transaction_Failed = "1" Then
                    Exit Sub

                End If
                Close()
            ElseIf RECEIVER = "PRINT" Then
                Print_Receipt()
                Send_SMS()
                Close()
            End If
        Else
            If T_Exchange_Rate.Text = "" Then
                LocalizedMsgBox("Exchange rate is mandatory")
                Exit Sub
            End If
            If T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
                LocalizedMsgBox("Payment Amount is mandatory", vbInformation, "")
                Exit Sub
            End If
            If RB_Cash.Checked = False And RB_Cheque.Checked = False And RB_Credit_Card.Checked = False And RB_Credit_Card.Checked = False Then
                LocalizedMsgBox("Payment Method is mandatory", vbInformation, "")
                Exit Sub
            End If
            If RB_Credit_Card.Checked = True Then
                If CB_Card_Type.Text = "" Or A_ID = "" Then
                    LocalizedMsgBox("Card Type is mandatory", vbInformation, "")
                    Exit Sub
                End If
            ElseIf RB_Cheque.Checked = True Then
                If T_ChequeNum.Text = "" Or CB_Bank.Text = "" Then
                    LocalizedMsgBox("Checque details are mandatory", vbInformation, "")
                    Exit Sub
                End If
            End If
            ' This adds the payment in the boxes, then hides Save and continues exactly like the
            ' branch above.
            B_Add1_Click(Nothing, Nothing)
            B_Save_Close.Visible = False
            If RECEIVER = "NEW" Then
                Save_Payment()
                If Transaction_Failed = "1" Then
                    Exit Sub

                End If
                Close()
            ElseIf RECEIVER = "PRINT" Then
                Print_Receipt()
                Send_SMS()
                Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Texts the client the amount paid, the new balance and, when positive, the gold balance, if
    ''' the SMS box is checked; every error is swallowed. When no print box is checked,
    ''' Print_Receipt did not add the cheques into T_Total, so it is done here and the paid figure
    ''' includes cheques once.
    ''' </summary>
    Sub Send_SMS()
        If CB_Send_SMS.Checked = True Then
            If Not (CB_Print_Receipt.Checked Or CB_Print_A4.Checked Or CB_Gift_Voucher.Checked) Then
                T_Total.Text = T_Total.Text + CDbl(T_Total_Cheques.Text)
            End If
            Try
                ' Bulk_ID is one more than the largest in Bulk_SMS_Details, or 1 when the table is
                ' empty, because MAX then returns NULL and reads as empty text.
                sql = " select max(Bulk_ID) from Bulk_SMS_Details "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                Bulk_ID = DG_TEMP(0, 0).Value.ToString

                If Bulk_ID = "" Then
                    Bulk_ID = "1"
                Else
                    Bulk_ID = CInt(Bulk_ID) + 1
                End If

                Dim response As String
                Dim B_Mobile As String = Mobile

                ' Numbers are rewritten into Mobile itself. An 8-digit number starting 03 keeps
                ' its last 7 digits after 961 (03123456 becomes 9613123456), and any other 8-digit
                ' number gets 961 in front. Longer numbers pass unchanged, and shorter ones end
                ' the method without sending.
                If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                    Mobile = "961" & Mobile.Substring(1, 7)
                ElseIf Mobile.Length = 8 Then
                    Mobile = "961" & Mobile
                ElseIf Mobile.Length > 8 Then
                    Mobile = Mobile
                Else
                    Exit Sub
                End If

                ' dt_G.Rows(0) needs the client row to exist, and its gold balance decides which
                ' message form is used.
                sql = "Select  Account_Balance_Gold from clients where id=@ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter(cmd, "@ID", T_C_ID.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt_G As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt_G)
                con.Close()
                Dim Gold_Balance As String
                Gold_Balance = dt_G.Rows(0).ItemArray(0)

                If Gold_Balance > 0 Then
                    SMS_Body = "Dear " & T_Client_NAME.Text & " " & SMS_Body & vbCrLf & "Paid(USD):" & T_Total.Text & vbCrLf & "Balance(USD):" & T_Account_USD.Text & vbCrLf & "Balance(Gold): " & Gold_Balance & "(g)"
                Else
                    SMS_Body = "Dear " & T_Client_NAME.Text & " " & SMS_Body & vbCrLf & "Paid(USD):" & T_Total.Text & vbCrLf & "Balance(USD):" & T_Account_USD.Text
                End If
                ' Numbers starting 961 go through the local sending call, and other numbers longer
                ' than 8 digits through the international one; the reply is only stored in
                ' response.
                If Mobile.StartsWith("961") Then
                    response = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
                ElseIf Mobile.Length > 8 Then
                    response = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
                End If
            Catch
            End Try
        End If
    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) <> 39 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Manager_Clearance_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Manager_Clearance.CheckedChanged

        ' Checking the box shows an emptied access-code box and focuses it; unchecking hides it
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
        ' Enter submits the typed code to Check_Manager_Access.
        If Asc(e.KeyChar) = Keys.Enter Then

            Check_Manager_Access()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Accepts the code only if exactly one user has it. That user's Access_Right of 1 or 2 enables
    ''' Save and hides the code box, 0 shows a refusal, and any other value changes nothing. A code
    ''' matching no user, or more than one, is reported as invalid.
    ''' </summary>
    Sub Check_Manager_Access()

        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_unit As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_unit)
        con.Close()
        DG_TEMP.DataSource = dt_unit
        Dim var As Integer

        var = DG_TEMP(0, 0).Value
        If var = 1 Then
            sql = " select Access_Right,User_Name from users where Code =@Code"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_unit2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_unit2)
            con.Close()
            DG_TEMP.DataSource = dt_unit2

            Dim var2 As Integer
            ' Column 0 of this result is Access_Right, read as an Integer.
            var2 = DG_TEMP(0, 0).Value
            If var2 = 2 Or var2 = "1" Then
                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                CB_Manager_Clearance.Checked = False
                B_Save_Close.Enabled = True


            ElseIf var2 = 0 Then

                LocalizedMsgBox("Access is allowed for managers only", vbInformation, "")
                T_Access_Card.Clear()

            End If

        Else
            LocalizedMsgBox("Invalid Access Code", vbInformation, "")
            T_Access_Card.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Every parameter goes through here as text: Nothing becomes an empty string and other values
    ''' pass through CStr. Dates and numbers therefore reach SQL Server as strings, which the server
    ''' converts to the column types.
    ''' </summary>
    Private Sub Add_Parameter(ByVal command As SqlCommand, ByVal name As String, ByVal value As Object)
        command.Parameters.AddWithValue(name, If(value Is Nothing, "", CStr(value)))
    End Sub


End Class
