' Records supplier payments entered on this form and gates the save-and-close step behind a
' manager access code. B_Add1_Click validates the inputs, combines the USD and LBP amounts into
' one total using the exchange rate, and inserts one Supplier_Payment_Details row per click inside
' a transaction on the shared con, cmd and transaction fields, with Add_Payment_Parameters
' supplying the parameters common to every insert. For cheques paid from a bank account, it also
' writes a Bank_History row and lowers that account's balance in Setup_accounts, all in the same
' transaction. B_Saveandprint_Click then saves and prints through Save_Payment and Print_Receipt,
' while Check_Manager_Access looks up the code typed into T_Access_Card and enables B_Save_Close
' for access rights 1 or 2.
Partial Public Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds to whatever cmd currently holds, so it must run right after cmd is replaced by a new
    ''' SqlCommand. It supplies the fifteen parameters shared by every Supplier_Payment_Details
    ''' insert, and their names must match the placeholders in those statements. Form-level values
    ''' that may be Nothing are passed through If(x, "") so that an empty string is bound instead.
    ''' </summary>
    Private Sub Add_Payment_Parameters()
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        ' Value_Date takes the date picker's displayed text, while Entry_Date comes from the
        ' Entry_Date field.
        cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@Amount_Gold", T_Amount_Gold.Text)
        cmd.Parameters.AddWithValue("@Amount_Usd", T_AMOUNT_usd.Text)
        cmd.Parameters.AddWithValue("@Amount_LBP", T_Amount_LBP.Text)
        cmd.Parameters.AddWithValue("@Rate", T_Exchange_Rate.Text)
        ' B_Add1_Click sets Converted_Amount before any insert, so this binds the rounded combined
        ' total.
        cmd.Parameters.AddWithValue("@Total_Amount", If(Converted_Amount, ""))
        cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Frm_Main.Operation_Day_Order_ID, ""))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Frm_Main.Shift_Id, ""))
        cmd.Parameters.AddWithValue("@Payment_Type", If(Type, ""))
        cmd.Parameters.AddWithValue("@Payment_Source", If(Source, ""))
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        ' The logged-in user name is stored in upper case.
        cmd.Parameters.AddWithValue("@Operator", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
    End Sub

    ''' <summary>
    ''' Validates in a fixed order and stops with a message at the first failure, then saves one
    ''' payment line. On success it reloads the grid, clears the inputs and decides whether
    ''' B_Save_Close is shown.
    ''' </summary>
    Private Sub B_Add1_Click(sender As System.Object, e As System.EventArgs) Handles B_Add.Click
        ' The exchange rate is checked first because the conversion below multiplies or divides by
        ' it.
        If T_Exchange_Rate.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Exchange Rate is mandatory")
            Exit Sub
        End If
        ' A payment source is required only when RECEIVER is "NEW"; otherwise all three source
        ' buttons may be left unchecked.
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
        Else
            ' A gold-only payment skips this money check and is checked for a gold amount instead.
            If T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" And RB_Gold.Checked = False Then
                Cls_Other_Functions.LocalizedMsgBox("Payment Amount is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            If T_Amount_Gold.Text = "" And RB_Gold.Checked Then
                Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' One of the six method buttons must be checked. The branch chosen below tests them in
            ' this order: cash, gold, cheque, gold-and-cash, money-and-gold, gold-and-cheque.
            If RB_Cash.Checked = False And RB_Money_Gold.Checked = False And RB_Cheque.Checked = False And RB_Gold.Checked = False And RB_Gold_Cash.Checked = False And RB_Gold_Cheque.Checked = False Then
                Cls_Other_Functions.LocalizedMsgBox("Payment Method is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Mixed gold and money methods need a gold amount and at least one of the USD or LBP
            ' amounts.
            If (RB_Gold_Cash.Checked Or RB_Money_Gold.Checked Or RB_Gold_Cheque.Checked) And ((T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "") Or T_Amount_Gold.Text = "") Then
                Cls_Other_Functions.LocalizedMsgBox("Gold Amount Deducted, and Payment amount is mandatory", MsgBoxStyle.Information, "")
            ElseIf (RB_Cheque.Checked Or RB_Gold_Cheque.Checked) And (T_ChequeNum.Text = "" Or CB_Bank.Text = "") And RB_Bank_Account.Checked = False Then
                Cls_Other_Functions.LocalizedMsgBox("Checque details are mandatory", MsgBoxStyle.Information, "")
            ElseIf RB_Bank_Account.Checked And CB_Account.Text = "" And RB_Cheque.Checked Then
                Cls_Other_Functions.LocalizedMsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
            Else

                Try
                    ' The transaction begins only when this click opens the connection. Every
                    ' command below is enlisted in it, and it is committed once after the chosen
                    ' branch.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction
                    End If
                    ' Reset before the work so the check after the Try reflects only this attempt;
                    ' the Catch sets it to "1".
                    Transaction_Failed = "0"

                    ' Exit Sub here still runs the Finally block, which closes the connection.
                    If Type = "" Then
                        Cls_Other_Functions.LocalizedMsgBox("Payment Type is missing")
                        Exit Sub
                    End If

                    ' Empty amounts become "0" so that the arithmetic below and the bound
                    ' parameters get a number; the boxes keep showing the zero after the click.
                    If T_AMOUNT_usd.Text = "" Then
                        T_AMOUNT_usd.Text = "0"
                    End If

                    If T_Amount_LBP.Text = "" Then
                        T_Amount_LBP.Text = "0"
                    End If

                    If T_Amount_Gold.Text = "" Then
                        T_Amount_Gold.Text = "0"
                    End If
                    Dim memoRate As String = T_Exchange_Rate.Text

                    ' Currency_Control decides how LBP is turned into the total. With "Multiply",
                    ' USD 100, LBP 2 and rate 1.5 give 100 + 2 × 1.5 = 103; otherwise, USD 100,
                    ' LBP 150000 and rate 1500 give 100 + 150000 / 1500 = 200. Because one operand
                    ' is numeric, + adds the text boxes as numbers, and the result is rounded to
                    ' three decimals.
                    If Frm_Main.Currency_Control = "Multiply" Then
                        Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text * T_Exchange_Rate.Text)
                        Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                    Else
                        Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text / T_Exchange_Rate.Text)
                        Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
                    End If

                    ' Cash, gold, gold-and-cash and money-and-gold each run the same insert
                    ' without cheque columns, writing Receipt_Number and Delete_Flag as '0'.
                    If RB_Cash.Checked Then
                        Dim rq = T_Exchange_Rate.Text
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                        ' cmd is replaced before Add_Payment_Parameters so that no parameters
                        ' carry over from an earlier command, and it is enlisted in the
                        ' transaction before it executes.
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Payment_Parameters()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    ElseIf RB_Gold.Checked Then
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Payment_Parameters()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    ElseIf RB_Cheque.Checked Then
                        ' These checks repeat the earlier cheque validation; when one fails, only
                        ' a message is shown and this branch inserts nothing.
                        If T_ChequeNum.Text = "" And RB_Bank_Account.Checked = False Then
                            Cls_Other_Functions.LocalizedMsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
                        ElseIf CB_Bank.Text = "" And RB_Bank_Account.Checked = False Then
                            Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
                        Else

                            ' With no account selected, A_ID is written as the literal '0', and
                            ' the @A_ID parameter added below is then not referenced by the
                            ' statement.
                            If A_ID = "" Then
                                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                            Else
                                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                            End If

                            cmd = New SqlClient.SqlCommand(sql, con)
                            Add_Payment_Parameters()
                            ' The cheque parameters are added after the common set, and Cash_Date
                            ' takes the second date picker's text.
                            cmd.Parameters.AddWithValue("@Cheque_Number", T_ChequeNum.Text)
                            cmd.Parameters.AddWithValue("@Bank", CB_Bank.Text)
                            cmd.Parameters.AddWithValue("@Cash_Date", DTP_Cash_Date.Text)
                            cmd.Parameters.AddWithValue("@A_ID", If(A_ID, ""))
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            ' When paying from a bank account, the account balance is read,
                            ' reduced by the converted total and recorded. All of this runs under
                            ' the same transaction, so a failure also rolls back the payment row.
                            If RB_Bank_Account.Checked Then

                                sql = " Select Balance from Setup_accounts where ID =@ID"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", If(A_ID, ""))
                                adp = New SqlClient.SqlDataAdapter(cmd)
                                Dim dt = New DataTable
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt)
                                DG_TEMP.DataSource = dt

                                ' The balance comes from the first cell of the result bound to
                                ' DG_TEMP. Late-bound subtraction converts the text to a number,
                                ' so a balance of 1000 and a total of 200 give 800.
                                A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                                A_Balance_After = A_Balance_Before - Converted_Amount

                                ' The history row records the payment as a credit with a zero
                                ' debit, the balances before and after, and the fixed reference
                                ' 'Supplier PV'; Entry_Date here is the current time as text.
                                sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supplier PV',@S_ID,@R_ID,@A_ID)"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Credit", If(Converted_Amount, ""))
                                cmd.Parameters.AddWithValue("@Balance_Before", If(A_Balance_Before, ""))
                                cmd.Parameters.AddWithValue("@Balance_After", If(A_Balance_After, ""))
                                cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                                cmd.Parameters.AddWithValue("@R_ID", T_Receipt_Number.Text)
                                cmd.Parameters.AddWithValue("@A_ID", If(A_ID, ""))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                ' Runs after the history row so that both store the same
                                ' A_Balance_After.
                                sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Balance", If(A_Balance_After, ""))
                                cmd.Parameters.AddWithValue("@ID", If(A_ID, ""))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                            End If

                        End If

                    ElseIf RB_Gold_Cash.Checked Then
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Payment_Parameters()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    ElseIf RB_Money_Gold.Checked Then
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Payment_Parameters()
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                    ElseIf RB_Gold_Cheque.Checked Then
                        ' Gold-and-cheque payments get the same validation and bank account
                        ' handling as the plain cheque branch.
                        If T_ChequeNum.Text = "" And RB_Bank_Account.Checked = False Then
                            Cls_Other_Functions.LocalizedMsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
                        ElseIf CB_Bank.Text = "" And RB_Bank_Account.Checked = False Then
                            Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
                        Else

                            If A_ID = "" Then
                                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                            Else
                                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                            End If

                            cmd = New SqlClient.SqlCommand(sql, con)
                            Add_Payment_Parameters()
                            cmd.Parameters.AddWithValue("@Cheque_Number", T_ChequeNum.Text)
                            cmd.Parameters.AddWithValue("@Bank", CB_Bank.Text)
                            cmd.Parameters.AddWithValue("@Cash_Date", DTP_Cash_Date.Text)
                            cmd.Parameters.AddWithValue("@A_ID", If(A_ID, ""))
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            If RB_Bank_Account.Checked Then

                                sql = " Select Balance from Setup_accounts where ID =@ID"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@ID", If(A_ID, ""))
                                adp = New SqlClient.SqlDataAdapter(cmd)
                                Dim dt = New DataTable
                                cmd.Transaction = transaction
                                adp.SelectCommand.ExecuteNonQuery()
                                adp.Fill(dt)
                                DG_TEMP.DataSource = dt

                                A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                                A_Balance_After = A_Balance_Before - Converted_Amount

                                sql = " Insert Into Bank_History (Name,Employee,warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supplier PV',@S_ID,@R_ID,@A_ID)"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                                cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                                cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                                cmd.Parameters.AddWithValue("@Credit", If(Converted_Amount, ""))
                                cmd.Parameters.AddWithValue("@Balance_Before", If(A_Balance_Before, ""))
                                cmd.Parameters.AddWithValue("@Balance_After", If(A_Balance_After, ""))
                                cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                                cmd.Parameters.AddWithValue("@R_ID", T_Receipt_Number.Text)
                                cmd.Parameters.AddWithValue("@A_ID", If(A_ID, ""))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                                sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                                cmd = New SqlClient.SqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@Balance", If(A_Balance_After, ""))
                                cmd.Parameters.AddWithValue("@ID", If(A_ID, ""))
                                cmd.Transaction = transaction
                                cmd.ExecuteNonQuery()

                            End If

                        End If
                    End If


                    ' Commits every insert and update from this click together.
                    transaction.Commit()


                Catch ex As Exception
                    ' On any failure the work is rolled back, the connection is closed and
                    ' Transaction_Failed is set to "1". The grid is then not reloaded, and the
                    ' inputs stay for correction.
                    If Not transaction Is Nothing Then
                        transaction.Rollback()
                    End If

                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If

                    Transaction_Failed = "1"
                    Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")

                Finally
                    ' Closes the connection on every path, including the early Exit Sub for a
                    ' missing payment type.
                    If con.State = ConnectionState.Open Then
                        con.Close()
                    End If
                End Try
                ' A grid row count of 1 hides B_Save_Close, and B_Saveandprint_Click also exits at
                ' once on that count.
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
        End If
    End Sub

    ''' <summary>
    ''' Saves and then prints when RECEIVER is "NEW", only prints when it is "PRINT", and closes the
    ''' form in both cases. B_Save_Close is hidden first so it cannot be pressed again during the
    ''' save.
    ''' </summary>
    Private Sub B_Saveandprint_Click(sender As System.Object, e As System.EventArgs) Handles B_Save_Close.Click
        If DG_PMT.RowCount = 1 Then
            Exit Sub
        End If
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
        Else
            B_Save_Close.Visible = False
            If RECEIVER = "NEW" Then
                Save_Payment()
                ' Transaction_Failed is read after Save_Payment returns; a value of "1" stops
                ' before printing and leaves the form open.
                If Transaction_Failed = "1" Then
                    Exit Sub
                End If

                Print_Receipt()
                Me.Close()
            ElseIf RECEIVER = "PRINT" Then
                Print_Receipt()
                Me.Close()
            End If
        End If

    End Sub
    Private Sub B_Close1_Click(sender As System.Object, e As System.EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Character code 39 is the single quote, which is discarded so it never reaches the remarks
    ''' text.
    ''' </summary>
    Private Sub T_Remarks_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the box shows an emptied access card field with focus, and unchecking hides it
    ''' again.
    ''' </summary>
    Private Sub CB_Manager_Clearance_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CB_Manager_Clearance.CheckedChanged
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

    Private Sub T_Access_Card_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_Access_Card.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Enter, compared by its character code, triggers the lookup.
        If Asc(e.KeyChar) = Keys.Enter Then
            Check_Manager_Access()
        End If
    End Sub

    ''' <summary>
    ''' Opens and closes con itself, so con must be closed when this runs. The first query counts
    ''' users with the typed code; exactly one match goes on, while zero or several show "Invalid
    ''' Access Code" and clear the box.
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
        Dim p As Integer
        ' The count arrives as the single cell of the result bound to DG_TEMP.
        p = DG_TEMP.Item(0, 0).Value
        If p = 1 Then
            ' Access_Right is the first column, so cell (0, 0) holds it. Rights 1 and 2 grant
            ' clearance, 0 is refused, and any other value does nothing.
            sql = " select Access_Right,User_Name from users where Code =@Code"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_TEMP.DataSource = dt1
            Dim p1 As Integer
            p1 = DG_TEMP.Item(0, 0).Value

            ' p1 = "1" compares the integer with text under late binding, so it matches 1.
            ' Unchecking the box also fires CB_Manager_Clearance_CheckedChanged, which hides the
            ' same controls.
            If p1 = 2 Or p1 = "1" Then
                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                CB_Manager_Clearance.Checked = False
                B_Save_Close.Enabled = True
            ElseIf p1 = 0 Then
                ' The box is cleared so another code can be typed straight away.
                Cls_Other_Functions.LocalizedMsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
                Me.T_Access_Card.Clear()
            End If

        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            Me.T_Access_Card.Clear()
        End If
    End Sub

End Class
