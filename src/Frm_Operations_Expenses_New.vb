' Records one expense against an account. On load the form fills the expense-type list, applies
' the currency and warehouse settings, and opens the account lookup. SAVE_PMT turns the two amount
' boxes and the exchange rate into one main-currency total. It then writes the expense row, raises
' the account balance and inserts or adjusts the account's statement line, all in one SQL
' transaction, and reports the result through the shared Transaction_Failed flag. The two save
' buttons call SAVE_PMT and act only when that flag is "0". The connection con is created in Load
' and reused by every handler, so Load must run before any save or close handler.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Globalization
Public Class Frm_Operations_Expenses_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Copied to the payment form's Type when that form is opened after a successful save.
    ''' </summary>
    Public Type As String
    ''' <summary>
    ''' Chooses the statement step in SAVE_PMT: "NEW" inserts a statement line and takes the rate
    ''' from the text box, "UPDATE" adjusts an existing line, and any other value skips the
    ''' statement write.
    ''' </summary>
    Public Receiver As String
    Public Balance_After_Gold As String
    Dim Prim_Inv As Integer
    ''' <summary>
    ''' Stays 0 until a transaction commits. FormClosing deletes the expense rows keyed by T_E_ID
    ''' only while it is 0.
    ''' </summary>
    Dim save As Integer
    Dim Save_Transaction As Integer
    ''' <summary>
    ''' Total in main currency, rounded to 3 decimals. It feeds the Total column, the balance
    ''' increase and the statement credit.
    ''' </summary>
    Public Expense_Amount As Double
    Public LBP_RATE As Double
    ''' <summary>
    ''' Subtracted from the statement line's balance_after in the "UPDATE" path, so the line moves
    ''' by the difference between the new and old totals.
    ''' </summary>
    Public Old_Expense_Amount As Double

    Dim Safe_Cheques_Before As String
    Dim Cashier_Cheques_Before As String
    Dim Safe_Usd_Before As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Usd_Before As String
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' "1" after a validation or database failure, "0" after a commit. The save button handlers
    ''' read it after calling SAVE_PMT.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Private Sub T_CP_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_LBP.KeyPress
        ' Accepts digits, backspace and minus (45). A minus is accepted only while the box is
        ' empty, so it can only be the first character. For example, typing "-" after "12" is
        ' rejected.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_AMOUNT_LBP.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TB_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        ' Every other key, control keys included, passes through unchanged.
        If Asc(e.KeyChar) = 39 Then ' single quote
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Amount_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_USD.KeyPress
        ' Same rule as the secondary amount box, plus one decimal point (46). A second "." is
        ' refused once the text already contains one, so "12.5" cannot become "12.5.".
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_AMOUNT_USD.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            If e.KeyChar = "." Then
                If T_AMOUNT_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_AMOUNT_USD_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_USD.TextChanged

    End Sub

    Private Sub CB_Warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Warehouse.SelectedIndexChanged

    End Sub

    Private Sub Frm_Operations_Expenses_New_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Each delete has its own Try, so a failure in the first does not stop the second. Errors
        ' are swallowed and the form still closes.
        If save = 0 Then
            Try
                sql = "delete expenses where E_ID=@E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch

            End Try
            Try
                sql = "delete expense_details where E_ID=@E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch

            End Try
        End If
    End Sub

    Private Sub Frm_Expenses_Other_Entry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Apply language to static visible controls on the newly opened form
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Uses the first appSettings entry by index, so the order of entries in the configuration
        ' file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Prim_Inv = 0
        save = 0
        ' Defaults the rate to the main form's buy rate. The box is shown, and so can be edited,
        ' only when the override setting is "1".
        T_Exchange_Rate.Text = Frm_Main.LBP_RATE_Buy

        If Frm_Main.Override_Exchange_Rate = "1" Then
            L_Exchange_Rate.Visible = True
            T_Exchange_Rate.Visible = True
        End If
        T_Balance_Before.Text = T_Account.Text
        sql = " select expense FROM Setup_expense order by Expense asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_DROP.DataSource = DT

        Try
            Dim i As Integer = 0
            ' Do...Loop Until runs the body before testing. With zero rows, Item(0, 0) throws, the
            ' empty Catch absorbs it, and the combo stays empty.
            Do
                Me.CB_Expense_Type.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count
        Catch

        End Try

        ' When the secondary currency is off, its box stays hidden and empty. SAVE_PMT then
        ' replaces the empty text with "0", so it adds nothing to the total.
        If Not Frm_Main.Secondary_Currency_Feature = "1" Then
            L_LBP.Visible = False
            T_AMOUNT_LBP.Visible = False

        End If
        L_LBP.Text = Frm_Main.Secondary_Currency_Label
        L_Main.Text = Frm_Main.Main_Currency_Label

        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        ' The warehouse can be changed unless updates are "OFF" and dynamic warehouses are not 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If


        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString

        ' The default warehouse is set again after binding because assigning DataSource changes
        ' the selected item.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Not Frm_Main.Dynamic_Warehouse = 1 Then
            CB_Warehouse.Enabled = False
        Else
            CB_Warehouse.Enabled = True
        End If
        ' Opens the account lookup as soon as the form loads.
        B_Load_Client_Click(Nothing, Nothing)
    End Sub

    Private Sub CB_Expense_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Expense_Type.KeyPress
        ' Blocks typing, so the expense type can only be picked from the list.
        e.Handled = True
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs)
    End Sub
    Sub SAVE_PMT()


        ' Validation stops before any database work. No amount at all, or no account, gives a
        ' message and marks the save as failed.
        If T_AMOUNT_LBP.Text = "" And T_AMOUNT_USD.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount Is Mandatory", MsgBoxStyle.Information, " ")
            Transaction_Failed = "1"
        ElseIf T_S_ID.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier is Mandatory", MsgBoxStyle.Information, " ")
            Transaction_Failed = "1"
        Else
            ' The save buttons are hidden so a second click cannot start another save. They return
            ' in the Catch on failure, or in the B_Save1 handler after success.
            B_Save.Visible = False
            B_Save1.Visible = False
            If T_AMOUNT_LBP.Text = "" Then
                T_AMOUNT_LBP.Text = "0"
            End If
            If T_AMOUNT_USD.Text = "" Then
                T_AMOUNT_USD.Text = "0"
            End If

            transaction = Nothing
            Try
            ' In Multiply mode, total = secondary × rate + main; otherwise total = secondary ÷
            ' rate + main. For example, 150000 at rate 15000 plus 5 gives 10 + 5 = 15. A
            ' non-numeric amount or rate throws inside the Try and ends in the failure branch.
            If Frm_Main.Currency_Control = "Multiply" Then
                Expense_Amount = CStr(CDbl(T_AMOUNT_LBP.Text) * CDbl(T_Exchange_Rate.Text) + CDbl(T_AMOUNT_USD.Text))

                Expense_Amount = CStr(Math.Round(Expense_Amount, 3))
            Else
                Expense_Amount = CStr(CDbl(T_AMOUNT_LBP.Text) / CDbl(T_Exchange_Rate.Text) + CDbl(T_AMOUNT_USD.Text))

                Expense_Amount = CStr(Math.Round(Expense_Amount, 3))

            End If

            If Receiver = "NEW" Then
                LBP_RATE = CDbl(T_Exchange_Rate.Text)
            End If


            '-------------------------------------------------- Inserting Transaction-------------

                If con.State = ConnectionState.Open Then con.Close()
                ' BeginTransaction needs an open connection. Any earlier open state is closed
                ' first so Open does not throw.
                con.Open()
                transaction = con.BeginTransaction
                Transaction_Failed = "0"
                T_Entry_Date_Time.Text = Now

                ' The next ID is max(E_ID) + 1, read inside the transaction: a maximum of 41 gives
                ' 42. An empty table returns NULL, which shows as "", so numbering starts at 1 and
                ' Prim_Inv is set.
                sql = " select max(E_ID) FROM Expenses "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim D As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(D)
                DG_DROP.DataSource = D
                T_E_ID.Text = DG_DROP.Item(0, 0).Value.ToString
                If T_E_ID.Text = "" Then
                    T_E_ID.Text = "1"
                    Prim_Inv = 1
                Else
                    T_E_ID.Text = CInt(DG_DROP.Item(0, 0).Value + 1)
                End If
                sql = " Insert into Expenses (Operation_Day,Operation_Day_Order_Id,Shift_Id,Counter,E_ID,Entry_Date, 
            Value_Date,Delete_Flag,
            warehouse,modified_by,Amount_USD,Amount_LBP,Rate,Total,Expense_Type,Remarks,S_ID
            ) values ( @Operation_Day,@Operation_Day_Order_ID,
            @Shift_Id,@Counter,@E_ID,@Entry_Date,
                @Value_Date,'0',
        @Warehouse, @Modified_By,
           @Amount_USD, @Amount_LBP,
          @Rate,@Total,
           @Expense_Type,@Remarks,@S_ID
            )"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Frm_Main.Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_Id", If(Frm_Main.Shift_Id, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", T_Entry_Date_Time.Text)
                cmd.Parameters.AddWithValue("@Value_Date", DTP_Expense_Date.Text)
                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Amount_USD", T_AMOUNT_USD.Text)
                cmd.Parameters.AddWithValue("@Amount_LBP", T_AMOUNT_LBP.Text)
                cmd.Parameters.AddWithValue("@Rate", CStr(LBP_RATE))
                cmd.Parameters.AddWithValue("@Total", CStr(Expense_Amount))
                cmd.Parameters.AddWithValue("@Expense_Type", CB_Expense_Type.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                cmd.ExecuteNonQuery()

                ' Reads the balance before the update below, so T_Account holds the pre-expense
                ' balance used as balance_before. If no row matches the account, Rows(0) throws
                ' and everything rolls back.
                sql = " select account_balance
                from Other_Accounts 
                where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                Dim DD As New DataTable
                adp = New SqlDataAdapter(cmd)
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DD)

                T_Account.Text = DD.Rows(0).ItemArray(0)


                ' The expense is added to the account balance. The total is formatted with the
                ' invariant culture so the decimal separator is always ".".
                sql = " Update Other_Accounts set Account_Balance = Account_Balance +" & Expense_Amount.ToString(CultureInfo.InvariantCulture) & " where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Transaction = transaction
                cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                cmd.ExecuteNonQuery()

                If Receiver = "UPDATE" Then

                    ' Finds the statement line by account, reference 'EXPENSE' and R_ID equal to
                    ' the E_ID computed above. It shifts balance_after by new minus old: an old
                    ' total of 10 and a new total of 15 add 5.
                    sql = " Update Other_Account_Statement set Credit=@Credit ,
                balance_after= balance_after -" & Old_Expense_Amount.ToString(CultureInfo.InvariantCulture) & " + " & Expense_Amount.ToString(CultureInfo.InvariantCulture) & " 
                   where S_ID=@S_ID and Reference='EXPENSE' and R_ID =@R_ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.Parameters.AddWithValue("@Credit", CStr(Expense_Amount))
                    cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                    cmd.Parameters.AddWithValue("@R_ID", T_E_ID.Text)
                    cmd.ExecuteNonQuery()


                ElseIf Receiver = "NEW" Then
                    ' balance_after = balance before + total; for example, 100 + 15 gives 115. The
                    ' line is written with Debit '0' and Priority '2'.
                    T_Balance_After.Text = CDbl(T_Account.Text) + Expense_Amount
                    sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,
                Balance_After,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit,
                     @Balance_Before,@Balance_After, 'EXPENSE',@S_ID,
                     @R_ID,'2')"

                    cmd = New SqlCommand(sql, con)
                    cmd.Transaction = transaction
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", DTP_Expense_Date.Text)
                    cmd.Parameters.AddWithValue("@Credit", CStr(Expense_Amount))
                    cmd.Parameters.AddWithValue("@Balance_Before", T_Account.Text)
                    cmd.Parameters.AddWithValue("@Balance_After", T_Balance_After.Text)
                    cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                    cmd.Parameters.AddWithValue("@R_ID", T_E_ID.Text)
                    cmd.ExecuteNonQuery()
                End If

                ' Setting save to 1 after the commit stops FormClosing from deleting the rows just
                ' saved.
                transaction.Commit()
                save = 1

            Catch ex As Exception
                ' Rollback runs only if BeginTransaction was reached. Earlier failures, such as a
                ' bad amount, leave transaction as Nothing.
                If Not transaction Is Nothing Then
                    transaction.Rollback()
                End If
                If con.State = ConnectionState.Open Then con.Close()
                Transaction_Failed = "1"
                B_Save.Visible = True
                B_Save1.Visible = True
                Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            Finally
                If con.State = ConnectionState.Open Then con.Close()
            End Try

        End If
        ' On success only the entry fields are cleared. The account and ID remain for the calling
        ' button handler, which clears or uses them.
        If Transaction_Failed = "0" Then
            Cls_Other_Functions.LocalizedMsgBox("Expense Item Successfully Saved", MsgBoxStyle.Information, " ")

            CB_Expense_Type.Text = ""
            T_AMOUNT_LBP.Clear()
            T_AMOUNT_USD.Clear()
            T_Account_Gold.Clear()
            T_Remarks.Clear()
        End If
    End Sub
    Private Sub T_E_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_E_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Price_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then ' single quote
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike B_Save, this button checks that the rate is present before saving. On success the
    ''' form stays open for another entry: the buttons reappear and the ID and account fields are
    ''' cleared.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Save1.Click
        If T_Exchange_Rate.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Exchange Rate is mandatory!")
        Else
            SAVE_PMT()
            If Transaction_Failed = "0" Then
                If CB_Settle_Payment.Checked = True Then
                    Frm_Accounts_Other_Payment.T_S_ID.Text = T_S_ID.Text
                    ' The account row is read by column position: 2 = account_balance, 3 = MOF, 5
                    ' = mobile, 7 = address. Changing the column order in this select changes what
                    ' the payment form receives.
                    sql = " select id ,Name,account_balance,MOF,Phone,mobile,email,address,Active_Date from Other_Accounts 
                where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim DT As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DT)
                    con.Close()
                    DG_Temp.DataSource = DT
                    Frm_Accounts_Other_Payment.T_NAME.Text = T_Name.Text
                    Frm_Accounts_Other_Payment.T_Account_USD.Text = DG_Temp.Item(2, 0).Value.ToString
                    Frm_Accounts_Other_Payment.MOF = DG_Temp.Item(3, 0).Value.ToString
                    Frm_Accounts_Other_Payment.Mobile = DG_Temp.Item(5, 0).Value.ToString
                    Frm_Accounts_Other_Payment.Address = DG_Temp.Item(7, 0).Value.ToString
                    Frm_Accounts_Other_Payment.RECEIVER = "NEW"
                    Frm_Accounts_Other_Payment.Type = Type
                    Frm_Accounts_Other_Payment.BringToFront()
                    Frm_Accounts_Other_Payment.Show()
                End If
                B_Save.Visible = True
                B_Save1.Visible = True
                T_E_ID.Clear()
                T_Name.Clear()
                T_S_ID.Clear()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does not check the rate first. An empty rate fails inside SAVE_PMT instead. On success the
    ''' form closes, and because save is 1 nothing is deleted on close.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        SAVE_PMT()
        If Transaction_Failed = "0" Then
            If CB_Settle_Payment.Checked = True Then
                Frm_Accounts_Other_Payment.T_S_ID.Text = T_S_ID.Text
                sql = " select id ,Name,account_balance,MOF,Phone,mobile,email,address,Active_Date from Other_Accounts 
                where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                DG_Temp.DataSource = DT
                Frm_Accounts_Other_Payment.T_NAME.Text = T_Name.Text
                Frm_Accounts_Other_Payment.T_Account_USD.Text = DG_Temp.Item(2, 0).Value.ToString
                Frm_Accounts_Other_Payment.MOF = DG_Temp.Item(3, 0).Value.ToString
                Frm_Accounts_Other_Payment.Mobile = DG_Temp.Item(5, 0).Value.ToString
                Frm_Accounts_Other_Payment.Address = DG_Temp.Item(7, 0).Value.ToString
                Frm_Accounts_Other_Payment.RECEIVER = "NEW"
                Frm_Accounts_Other_Payment.Type = Type
                Frm_Accounts_Other_Payment.Show()
            End If
            Me.Close()
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' Tells the lookup form which caller requested it.
        Frm_LookUp.Receiver = "Account Expense"
        Frm_LookUp.Show()
    End Sub

End Class
