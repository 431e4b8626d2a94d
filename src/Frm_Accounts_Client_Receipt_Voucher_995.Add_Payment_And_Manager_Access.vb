' Adds one client payment line to a receipt voucher and handles the form's save-and-print button,
' the SMS receipt, manager clearance by access code, and the card-type lookup. The add handler
' validates the inputs and converts the amounts into one total. It then writes a
' Client_Payment_Details row inside a transaction; a card payment also updates an account balance
' and writes a Bank_History row. The handlers share form-level state: the connection, command, SQL
' text, adapter and transaction fields, the Transaction_Failed flag, and DG_TEMP, a grid used as a
' scratch holder whose first cells are read after each query. The card-type lookup fills
' Credit_Card_ID, Credit_Card_Rate and A_ID, and the add handler later reads those three values
' for a card payment.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits Form

    ''' <summary>
    ''' Every value is sent as a string parameter, and a Nothing value becomes an empty string, so
    ''' the query always receives a non-null value. Any conversion to a numeric or date column is
    ''' left to SQL Server.
    ''' </summary>
    Private Shared Sub Add_Sql_Parameter(Sql_Command As SqlCommand, Name As String, Value As String)
        Sql_Command.Parameters.AddWithValue(Name, If(Value, ""))
    End Sub

    ''' <summary>
    ''' Runs all validation before the database is touched, so any failed check exits with a message
    ''' and nothing opened. After a successful commit it reloads the payment grid and clears the
    ''' inputs.
    ''' </summary>
    Private Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_Exchange_Rate.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Exchange Rate is mandatory")
            Exit Sub
        End If


        ' Only one of the three amount boxes needs to be filled; the empty ones are turned into
        ' "0" further down.
        If T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" And T_Amount_Gold.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Exactly one payment branch below runs, in the order Cash, Credit Card, Cheque, Gold 995,
        ' Gold Cash, Money Gold. This check therefore only has to prove that some option is
        ' ticked.
        If RB_Cash.Checked = False And RB_Gold_995.Checked = False And RB_Cheque.Checked = False And RB_Credit_Card.Checked = False And RB_Credit_Card.Checked = False And RB_Gold_Cash.Checked = False And RB_Money_Gold.Checked = False Then
            Cls_Other_Functions.LocalizedMsgBox("Payment Method is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        ' A_ID is filled only by a successful card-type lookup in CB_Card_Type_TextChanged and is
        ' reset to "" when that lookup fails. This check therefore rejects a card type typed into
        ' the box that matches no non-deleted row.
        If RB_Credit_Card.Checked = True And (CB_Card_Type.Text = "" Or A_ID = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Card Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        If RB_Cheque.Checked = True And (T_ChequeNum.Text = "" Or CB_Bank.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Checque details are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' For the two mixed methods, a gold amount is required, plus at least one of the USD or
        ' LBP amounts.
        If (RB_Gold_Cash.Checked = True And T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "") Or (RB_Gold_Cash.Checked = True And T_Amount_Gold.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Money and Gold Amount are both mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        If (RB_Money_Gold.Checked = True And T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "") Or (RB_Money_Gold.Checked = True And T_Amount_Gold.Text = "") Then
            Cls_Other_Functions.LocalizedMsgBox("Money and Gold Amount are both mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Try

            ' A transaction is begun on every click, opening the connection first if needed. The
            ' Finally below closes it again.
            If con.State = ConnectionState.Closed Then
                ' The connection is opened only when it is closed. A connection that is already
                ' open is reused by the transaction.
                con.Open()
            End If
            ' Every insert, select and update below is attached to this transaction, so a card
            ' payment's detail row, balance update and bank history row commit or roll back
            ' together.
            transaction = con.BeginTransaction()

            ' Reset before any database work. Only the Catch sets it to "1", and the code after
            ' the Try reads it to decide whether to refresh the form.
            Transaction_Failed = "0"

            ' The empty amount boxes are written back as "0" on the form itself. This lets the
            ' arithmetic below and the inserted parameters always receive a number.
            If T_AMOUNT_usd.Text = "" Then
                T_AMOUNT_usd.Text = "0"
            End If

            If T_Amount_LBP.Text = "" Then
                T_Amount_LBP.Text = "0"
            End If

            If T_Amount_Gold.Text = "" Then
                T_Amount_Gold.Text = "0"
            End If

            ' The form's string values are converted to numbers by the arithmetic. In "Multiply"
            ' mode, USD 100 and LBP 2 at rate 50 give 100 + 2 × 50 = 200. Otherwise LBP is
            ' divided, so USD 100 and LBP 150000 at rate 15000 give 100 + 10 = 110. In both modes
            ' the result is rounded to 3 decimals.
            If Frm_Main.Currency_Control = "Multiply" Then
                Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text * T_Exchange_Rate.Text)
                Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
            Else
                Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text / T_Exchange_Rate.Text)
                Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
            End If

            ' An empty stock type falls back to the main form's gold fund type, so the Stock_Type
            ' column never receives an empty value.
            If CB_Stock_Type.Text = "" Then
                CB_Stock_Type.Text = Frm_Main.Main_Gold_Fund_Type
            End If


            ' When no separate G amount is entered, it and the deducted amount both default to the
            ' gold amount, which is itself "0" when left blank.
            If T_G_AMOUNT.Text = "" Then
                T_G_AMOUNT.Text = T_Amount_Gold.Text
            End If


            If T_G_AMOUNT_DEDCUTED.Text = "" Then
                T_G_AMOUNT_DEDCUTED.Text = T_Amount_Gold.Text
            End If


            If RB_Cash.Checked = True Then
                Dim Exchange_Rate = T_Exchange_Rate.Text
                ' Receipt_Number and Delete_Flag are written as the literal '0'. In this cash
                ' branch Amount_Gold is also the literal '0', whatever the gold box holds.
                sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID
                ,@Operator,@Counter,'0'
                ,@G_Amount,@Stock_Type,@G_Amount_Deducted)"
                cmd = New SqlCommand(sql, con)
                Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


            ElseIf RB_Credit_Card.Checked = True Then
                Dim Exchange_Rate = T_Exchange_Rate.Text
                ' The card's percentage fee is taken off the converted total. For example, 110 at
                ' a card rate of 2 gives 110 − 110 × 2 × 0.01 = 107.8. If the card lookup left
                ' Credit_Card_Rate empty, the conversion throws and the Catch rolls the whole
                ' payment back.
                Dim Amount_After_Card_Rate As String = Converted_Amount - (Converted_Amount * Credit_Card_Rate * 0.01)
                sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Card_Type,Card_Number,Credit_Card_Id,Card_Rate,A_ID,Amount_After_Card_Rate,Payment_Type,
                Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Card_Type,@Card_Number,@Credit_Card_Id,
                @Card_Rate,@A_ID,@Amount_After_Card_Rate,@Payment_Type,@Payment_Source,
                @C_ID,@Operator,@Counter,'0' ,
                @G_Amount,@Stock_Type,@G_Amount_Deducted)"
                cmd = New SqlCommand(sql, con)
                Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                Add_Sql_Parameter(cmd, "@Card_Type", CB_Card_Type.Text)
                Add_Sql_Parameter(cmd, "@Card_Number", T_Card_Number.Text)
                ' Credit_Card_ID, Credit_Card_Rate and A_ID all come from the last card-type
                ' lookup, not from controls on the form.
                Add_Sql_Parameter(cmd, "@Credit_Card_Id", Credit_Card_ID)
                Add_Sql_Parameter(cmd, "@Card_Rate", Credit_Card_Rate)
                Add_Sql_Parameter(cmd, "@A_ID", A_ID)
                Add_Sql_Parameter(cmd, "@Amount_After_Card_Rate", Amount_After_Card_Rate)
                Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' UPDLOCK keeps the account row locked until this transaction commits or rolls
                ' back. This stops another payment from reading the same balance between this read
                ' and the update below.
                sql = " Select Balance from Setup_accounts with (UPDLOCK) where id =@A_ID "
                cmd = New SqlCommand(sql, con)
                Add_Sql_Parameter(cmd, "@A_ID", A_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable()
                cmd.Transaction = transaction
                ' The select runs once here and again in Fill; only the rows Fill loads into dt
                ' are used.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                DG_TEMP.DataSource = dt
                ' DG_TEMP is bound to the result only so its first cell can be read. If no account
                ' matches A_ID, this indexing throws, and the transaction is rolled back.
                Dim balance_before As String = DG_TEMP.Item(0, 0).Value.ToString
                ' The new balance is the old one plus the fee-reduced amount. For example, 1000 +
                ' 107.8 = 1107.8, stored back as a string parameter.
                Dim balance As String = CDbl(balance_before) + CDbl(Amount_After_Card_Rate)
                sql = "Update Setup_Accounts set balance= @Balance where id= @A_ID"
                cmd = New SqlCommand(sql, con)
                Add_Sql_Parameter(cmd, "@Balance", balance)
                Add_Sql_Parameter(cmd, "@A_ID", A_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()


                ' Records the card payment in the bank history: the fee-reduced amount as a Debit,
                ' Credit '0', Reference 'RV', R_ID '0', and the balance before and after the
                ' update above.
                sql = " Insert Into Bank_History (Name,Employee,warehouse,Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes" &
            ") values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'RV',@S_ID,'0',@A_ID,'')"
                cmd = New SqlCommand(sql, con)
                ' Apostrophes in the client name are replaced by spaces before the name is stored.
                Add_Sql_Parameter(cmd, "@Name", Replace(T_Client_NAME.Text, "'", " "))
                Add_Sql_Parameter(cmd, "@Employee", Frm_Login.T_USER.Text)
                Add_Sql_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                Add_Sql_Parameter(cmd, "@Remarks", T_Remarks.Text)
                Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                Add_Sql_Parameter(cmd, "@Debit", Amount_After_Card_Rate)
                Add_Sql_Parameter(cmd, "@Balance_Before", balance_before)
                Add_Sql_Parameter(cmd, "@Balance_After", balance)
                Add_Sql_Parameter(cmd, "@S_ID", T_C_ID.Text)
                Add_Sql_Parameter(cmd, "@A_ID", A_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

            ElseIf RB_Cheque.Checked = True Then
                ' If either message shows here, no row is inserted. The empty transaction is still
                ' committed and Transaction_Failed stays "0", so the grid reloads and the boxes
                ' clear as after a real add.
                If T_ChequeNum.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
                ElseIf CB_Bank.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
                Else
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,'0',@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,
                @Counter,'0',
                @G_Amount,@Stock_Type,@G_Amount_Deducted)"
                    cmd = New SqlCommand(sql, con)
                    Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Sql_Parameter(cmd, "@Cheque_Number", T_ChequeNum.Text)
                    Add_Sql_Parameter(cmd, "@Bank", CB_Bank.Text)
                    Add_Sql_Parameter(cmd, "@Cash_Date", DTP_Cash_Date.Text)
                    Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                    Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                    Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                    Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                    Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If


            ElseIf RB_Gold_995.Checked = True Then
                ' Unlike the cash branch, the gold branches pass the gold box's value as
                ' Amount_Gold.
                If T_Amount_Gold.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
                Else
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Amount_Gold,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,
                @Counter,'0',
                @G_Amount,@Stock_Type,@G_Amount_Deducted)"
                    cmd = New SqlCommand(sql, con)
                    Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Gold", T_Amount_Gold.Text)
                    Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                    Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                    Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                    Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                    Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            ElseIf RB_Gold_Cash.Checked = True Then
                ' Gold Cash and Money Gold (below) run the same insert with the same parameters.
                ' Only the payment option chosen differs between them.
                If T_Amount_Gold.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
                Else
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Amount_Gold,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,
                @Counter,'0',
                @G_Amount,@Stock_Type,@G_Amount_Deducted)"
                    cmd = New SqlCommand(sql, con)
                    Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Gold", T_Amount_Gold.Text)
                    Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                    Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                    Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                    Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                    Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If


            ElseIf RB_Money_Gold.Checked = True Then
                If T_Amount_Gold.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
                ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
                    Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
                Else
                    sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Amount_Gold,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,G_Amount,Stock_Type,G_Amount_Deducted) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Amount_Gold,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,
                @Counter,'0',
                @G_Amount,@Stock_Type,@G_Amount_Deducted)"
                    cmd = New SqlCommand(sql, con)
                    Add_Sql_Parameter(cmd, "@Entry_Date", Entry_Date)
                    Add_Sql_Parameter(cmd, "@Value_Date", DTP_Entry_Date.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Sql_Parameter(cmd, "@Amount_LBP", T_Amount_LBP.Text)
                    Add_Sql_Parameter(cmd, "@Amount_Gold", T_Amount_Gold.Text)
                    Add_Sql_Parameter(cmd, "@Rate", T_Exchange_Rate.Text)
                    Add_Sql_Parameter(cmd, "@Total_Amount", Converted_Amount)
                    Add_Sql_Parameter(cmd, "@Operation_Day", Frm_Main.Operation_Day)
                    Add_Sql_Parameter(cmd, "@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Sql_Parameter(cmd, "@Shift_ID", Frm_Main.Shift_Id)
                    Add_Sql_Parameter(cmd, "@Payment_Type", Type)
                    Add_Sql_Parameter(cmd, "@Payment_Source", Source)
                    Add_Sql_Parameter(cmd, "@C_ID", T_C_ID.Text)
                    Add_Sql_Parameter(cmd, "@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Sql_Parameter(cmd, "@Counter", Frm_Main.Counter)
                    Add_Sql_Parameter(cmd, "@G_Amount", T_G_AMOUNT.Text)
                    Add_Sql_Parameter(cmd, "@Stock_Type", CB_Stock_Type.Text)
                    Add_Sql_Parameter(cmd, "@G_Amount_Deducted", T_G_AMOUNT_DEDCUTED.Text)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                End If

            End If
            ' Reached both after a successful insert and after a branch that only showed a
            ' message, so committing does not by itself mean a row was written.
            transaction.Commit()
        Catch ex As Exception
            ' Any failure in the branches rolls back every statement of this click. This includes
            ' a bad number conversion, a missing account row or a rejected insert.
            If transaction IsNot Nothing Then transaction.Rollback()
            If con.State = ConnectionState.Open Then con.Close()
            Transaction_Failed = "1"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
        Finally
            ' The connection is closed on both the success and the failure path, so the next click
            ' reopens it.
            If con.State = ConnectionState.Open Then con.Close()
        End Try

        ' The grid is refreshed only after a commit. After a failure, the inputs stay on screen so
        ' the user can retry.
        If Transaction_Failed = "0" Then
            load_grid()
            Clear_Boxes()

            ' The save button shows only when the payment grid holds more than one row, the same
            ' count below which the save handler does nothing.
            If DG_PMT.Rows.Count = 1 Then
                B_Save_Close.Visible = False
            Else
                B_Save_Close.Visible = True
            End If
        End If
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' "NEW" saves, then prints, then texts. "PRINT" prints, then texts, without saving. Any other
    ''' RECEIVER value only hides the button.
    ''' </summary>
    Private Sub B_Saveandprint_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        ' With only one grid row there is nothing to save, so the click does nothing and the
        ' button stays visible.
        If DG_PMT.RowCount = 1 Then
            Exit Sub
        End If
        ' The button is hidden before saving, so a second click cannot start another save while
        ' this one runs.
        B_Save_Close.Visible = False
        If RECEIVER = "NEW" Then
            Save_Payment()
            ' The form stays open and nothing is printed or texted unless Transaction_Failed is
            ' still "0" after Save_Payment returns.
            If Transaction_Failed = "0" Then
                ' Print_Receipt adds the cheques to T_Total.Text, and Send_SMS does only when no
                ' print box is ticked, so the print comes first, as in the "PRINT" path.
                Print_Receipt()
                Send_SMS()
                Me.Close()
            End If
        ElseIf RECEIVER = "PRINT" Then
            Print_Receipt()
            Send_SMS()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Texts a payment summary to the client only when the SMS box is ticked. Any failure is
    ''' swallowed, so the form still closes without a message.
    ''' </summary>
    Sub Send_SMS()
        'Send SMS 

        If CB_Send_SMS.Checked Then
            ' The sum is written back into T_Total, e.g. 300 + 200 cheques leaves "500".
            ' Print_Receipt has already added the cheques when a print box is ticked, so it is
            ' done here only when none is.
            If Not (CB_Print.Checked Or CB_Print_A4.Checked) Then
                T_Total.Text = CDbl(T_Total.Text) + CDbl(T_Total_Cheques.Text)
            End If
            Try

                ' The next bulk ID is the current maximum plus one. On an empty table, MAX returns
                ' NULL, the cell's text is "", and the ID starts at "1".
                sql = " select max(Bulk_ID) from Bulk_SMS_Details "
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable()
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP.DataSource = dt
                Bulk_ID = DG_TEMP.Item(0, 0).Value.ToString
                If Bulk_ID = "" Then
                    Bulk_ID = "1"
                Else
                    Bulk_ID = CInt(Bulk_ID) + 1
                End If

                Dim Existed_Number = Mobile

                ' An 8-digit number starting "03" loses its leading 0 and gets the 961 prefix, so
                ' "03123456" becomes "9613123456". Any other 8-digit number gets the prefix added
                ' to the whole number. Longer numbers are kept as entered.
                If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                    Mobile = "961" & Mobile.Substring(1, 7)

                ElseIf Mobile.Length = 8 Then
                    Mobile = "961" & Mobile
                ElseIf Mobile.Length > 8 Then
                    Mobile = Mobile


                Else
                    ' A number shorter than 8 digits ends the method without sending anything.
                    Exit Sub
                End If
                If T_Total_Gold.Text = "" Then
                    T_Total_Gold.Text = "0"
                End If

                If T_Account_995.Text = "" Then
                    T_Account_995.Text = "0"
                End If
                ' The texts are compared to 0 as numbers. The gold lines are added to the message
                ' when either the gold paid or the gold balance is above zero.
                If T_Total_Gold.Text > 0 Or T_Account_995.Text > 0 Then
                    ' SMS_Body is a form field, so the greeting and the totals are built around
                    ' whatever text it already holds.
                    SMS_Body = "Dear " & T_Client_NAME.Text & " " & SMS_Body & vbCrLf & "Paid(Gold): " & T_Total_Gold.Text & "(g)" & vbCrLf & "Paid(USD):" & T_Total.Text & vbCrLf & "Balance(Gold): " & T_Account_995.Text & "(g)" & vbCrLf & "Balance(USD):" & T_Account_USD.Text
                Else
                    SMS_Body = "Dear " & T_Client_NAME.Text & " " & SMS_Body & vbCrLf & vbCrLf & "Paid(USD):" & T_Total.Text & vbCrLf & vbCrLf & "Balance(USD):" & T_Account_USD.Text

                End If

                Dim Response As String
                ' Numbers with the 961 prefix, including every normalised 8-digit number, go
                ' through the local send call. Other numbers longer than 8 digits go through the
                ' international one.
                If Mobile.StartsWith("961") Then
                    Response = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)
                ElseIf Mobile.Length > 8 Then
                    Response = Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, SMS_Body, Frm_Main.Sender_ID)

                End If


            Catch ex As Exception
                ' The connection is closed if the bulk-ID query left it open. Nothing is shown to
                ' the user.
                If con.State = ConnectionState.Open Then con.Close()

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Fires on both ticking and unticking Gold 995, so RB_LOAD runs for both.
    ''' </summary>
    Private Sub RB_Gold_995_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_995.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Keystrokes of character code 39, the apostrophe, are discarded from the remarks box.
    ''' </summary>
    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking the box shows an empty access-code field with focus. Unticking hides it again, which
    ''' Check_Manager_Access also triggers after a successful code.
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
    ''' Blocks apostrophes like the remarks box does, and pressing Enter submits the code for
    ''' checking.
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
    ''' Checks the typed access code against the users table, and enables the save button when the
    ''' code belongs to a user whose access right is 1 or 2.
    ''' </summary>
    Sub Check_Manager_Access()

        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        Add_Sql_Parameter(cmd, "@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_TEMP.DataSource = dt
        Dim count As Integer = DG_TEMP.Item(0, 0).Value
        ' The code must match exactly one user. No match, or more than one, is treated as an
        ' invalid code.
        If count = 1 Then
            sql = " select Access_Right,User_Name from users where Code =@Code"
            cmd = New SqlCommand(sql, con)
            Add_Sql_Parameter(cmd, "@Code", T_Access_Card.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable()
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
            Finally
                con.Close()
            End Try
            DG_TEMP.DataSource = dt1
            ' Access_Right is the first column of the second query.
            Dim Access_Right As Integer = DG_TEMP.Item(0, 0).Value

            ' The "1" is compared to the Integer as a number. Rights 1 and 2 pass, and unticking
            ' the clearance box fires its handler, which hides the code field a second time.
            If Access_Right = 2 Or Access_Right = "1" Then
                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                CB_Manager_Clearance.Checked = False
                B_Save_Close.Enabled = True
            ElseIf Access_Right = 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
                T_Access_Card.Clear()
            End If

        Else
            Cls_Other_Functions.LocalizedMsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Fires on every change to the card-type text. Until the text exactly matches a non-deleted
    ''' card type, the lookup fails and the three card fields stay empty.
    ''' </summary>
    Private Sub CB_Card_Type_TextChanged(sender As Object, e As EventArgs) Handles CB_Card_Type.TextChanged
        Try
            ' A fresh SqlConnection, built from the first application setting, replaces the shared
            ' con field. The add handler's transaction later runs on this new object.
            con = New SqlConnection
            con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
            'Related Bank 
            sql = "select ID,Rate,A_ID from Setup_Cards_Type where delete_flag='0' and Card_Type=@Card_Type "
            cmd = New SqlCommand(sql, con)
            Add_Sql_Parameter(cmd, "@Card_Type", CB_Card_Type.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' The card's ID, rate and account are read from the first matching row. The add
            ' handler later uses them to compute the fee and to update that account's balance.
            Credit_Card_ID = DG_TEMP.Item(0, 0).Value.ToString
            Credit_Card_Rate = DG_TEMP.Item(1, 0).Value.ToString
            A_ID = DG_TEMP.Item(2, 0).Value.ToString
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            ' On any failure, including no matching row, all three fields are cleared. The empty
            ' A_ID then makes the add handler reject a credit card payment.
            Credit_Card_ID = ""
            Credit_Card_Rate = ""
            A_ID = ""
        End Try

    End Sub

End Class
