' Saves an open sales order as an invoice inside one SQL transaction, then prints it and can open
' a receipt voucher form. Save_Invoice finishes the Order_Main row and gives it an invoice number
' I_ID if it has none. It then stamps the detail rows, debits the client's statement and balance,
' copies the balances onto the order, grants loyalty points and schedules monthly payment
' reminders. The client debit is money only, or money plus gold grams when charges are split.
' Three small helpers bind every value as NVarChar text, and every query on a single order matches
' the same five-part order key. State passes through form fields such as I_ID, Balance_After and
' Total_After_Tax, which the steps after commit read; Save_Flag blocks a second save until a
' failure resets it, and Transaction_Failed decides whether the SMS, printing and voucher steps
' run.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds a value as NVarChar and turns Nothing into an empty string, so a parameter is never
    ''' left without a value; numbers and dates are sent as their string form and SQL Server
    ''' converts them to the column's type.
    ''' </summary>
    Private Sub Add_Text_Parameter(Command As SqlCommand, Name As String, Value As String)
        Command.Parameters.Add(Name, SqlDbType.NVarChar).Value = If(Value, "")
    End Sub

    ''' <summary>
    ''' O_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID and Counter together identify one
    ''' order, and every WHERE clause on Order_Main and Order_Details here matches all five, so any
    ''' statement using this helper must name all five parameters.
    ''' </summary>
    Private Sub Add_Order_Key_Parameters(Command As SqlCommand)
        Add_Text_Parameter(Command, "@O_ID", O_ID)
        Add_Text_Parameter(Command, "@Operation_Day", Operation_Day)
        Add_Text_Parameter(Command, "@Operation_Day_Order_ID", Operation_Day_Order_ID)
        Add_Text_Parameter(Command, "@Shift_ID", Shift_ID)
        Add_Text_Parameter(Command, "@Counter", Counter)
    End Sub

    ''' <summary>
    ''' Supplies every parameter of both Order_Main update statements, including the order key; the
    ''' two statements use the same names, so one helper serves the first save and the re-save.
    ''' Subtotal and Total both take T_Total, and the user name comes from the login form in upper
    ''' case.
    ''' </summary>
    Private Sub Add_Order_Main_Parameters(Command As SqlCommand, Split_Flag As String)
        Add_Text_Parameter(Command, "@O_Date", Entry_date)
        Add_Text_Parameter(Command, "@Remarks", Me.T_INVOICE_REMARKS.Text)
        Add_Text_Parameter(Command, "@Source", Me.CB_Source.Text)
        Add_Text_Parameter(Command, "@Split_Flag", Split_Flag)
        Add_Text_Parameter(Command, "@Total_Money", Me.T_Total_Money.Text)
        Add_Text_Parameter(Command, "@Total_Gold_995", Me.T_Total_Gold_995.Text)
        Add_Text_Parameter(Command, "@Warehouse", CB_Warehouse.Text)
        Add_Text_Parameter(Command, "@Payment_Type", Payment_Type)
        Add_Text_Parameter(Command, "@C_ID", C_ID)
        Add_Text_Parameter(Command, "@Subtotal", T_Total.Text)
        Add_Text_Parameter(Command, "@Total", T_Total.Text)
        Add_Text_Parameter(Command, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Text_Parameter(Command, "@State_Tax", Total_State_Tax)
        Add_Text_Parameter(Command, "@Excise_Tax", Total_Excise_Tax)
        Add_Text_Parameter(Command, "@Additional_Tax", Total_Additional_Tax)
        Add_Text_Parameter(Command, "@Total_After_Tax", Total_After_Tax)
        Add_Text_Parameter(Command, "@Payment_Method", Payment_Method)
        Add_Order_Key_Parameters(Command)
    End Sub

    Sub Save_Invoice()
        ' Reset so an SMS goes out only when this save actually granted loyalty points.
        Loyalty_SMS_Flag = "0"
        Try
            ' Any connection left open by earlier work is closed first, so the transaction starts
            ' on a fresh session.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            transaction = Nothing
            con.Open()
            transaction = con.BeginTransaction

            ' Cleared here and set to "1" only by the Catch block; the SMS, printing and voucher
            ' code after End Try runs only while it stays "0".
            Transaction_Failed = "0"


            ' Save_Flag stops the same order being saved twice, for example by a double click; it
            ' stays "1" after a successful save and only a failure sets it back to "0". Leaving
            ' here still passes through Finally, which closes the connection.
            If Save_Flag = "0" Then
                Save_Flag = "1"
            Else
                Exit Sub
            End If

            ' Excise tax is fixed at zero, so it adds nothing to Total_After_Tax and is stored as
            ' "0".
            Total_Excise_Tax = "0"

            ' In VAT mode the state tax is the VAT already shown on the form and there is no
            ' additional tax; otherwise both taxes are percentages of T_Total. For example, a
            ' total of 200 with State_Tax 11 gives 200 × 11 × 0.01 = 22.
            If Frm_Main.Sales_VAT_Calculations = "1" Then
                Total_State_Tax = Me.T_Total_VAT.Text
                Total_Additional_Tax = "0"
            Else
                Total_State_Tax = Me.T_Total.Text * Frm_Main.State_Tax * 0.01
                Total_Additional_Tax = Me.T_Total.Text * Frm_Main.Additional_Tax * 0.01
            End If

            ' Example: total 200, state tax 22, excise 0 and additional tax 0 give 222. This
            ' figure is stored on the order and, unless charges are split, debited to the client.
            Total_After_Tax = CDbl(Me.T_Total.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)

            Dim Split_Flag As String
            ' Split_Flag is stored on the order as "1" or "0"; the same check box also chooses
            ' which statement branch runs further down.
            If CB_Split_Charges.Checked = CBool("True") Then
                Split_Flag = "1"
            Else
                Split_Flag = "0"
            End If

            ' Money text containing "E" is a number written in exponent form, such as 1E-05, and
            ' is stored as zero.
            If Me.T_Total_Money.Text.Contains("E") Then
                Me.T_Total_Money.Text = "0"
            End If

            'MAIN TABLE
            sql = "Select I_ID from Order_Main where  O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID 
        and counter=@Counter"
            ' Reads the order's current invoice number. The order row must exist: Rows(0) on an
            ' empty result throws, which rolls back the whole save. An I_ID of 0 marks an order
            ' that has not been invoiced yet.
            cmd = New SqlCommand(sql, con)
            Add_Order_Key_Parameters(cmd)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            cmd.Transaction = transaction
            ' ExecuteNonQuery runs the select without reading its rows, and Fill then runs it
            ' again to load the table, so each lookup in this method reaches the server twice.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            I_ID = dt.Rows(0).ItemArray(0)

            ' One timestamp serves as the order date, the detail entry dates and the loyalty
            ' history entry date.
            Entry_date = Now

            ' First invoice: the new number is MAX(I_ID)+1 over all orders. UPDLOCK and HOLDLOCK
            ' make another transaction running the same update wait until this one ends, instead
            ' of reading the same maximum. Example: a highest I_ID of 1040 gives 1041.
            If I_ID = 0 Then
                sql = " Update Order_Main set  O_Date=@O_Date, I_ID = (Select MAX (I_ID) from Order_Main WITH (UPDLOCK, HOLDLOCK) ) +1                  
            ,Remarks=@Remarks
        ,Source=@Source,
        Split_Flag=@Split_Flag, 
        Total_Money=@Total_Money, 
            Total_Gold_995=@Total_Gold_995,
            Warehouse=@Warehouse,
            Payment_Type=@Payment_Type,
            C_ID=@C_ID,
            O_status ='1' , 
          Subtotal=@Subtotal,
            Discount='0',
            Total =@Total,
            Modified_By =@Modified_By,
            Credit_Flag='0', 
        State_Tax =@State_Tax, 
        Excise_Tax =@Excise_Tax, 
        Additional_Tax =@Additional_Tax, 
        Total_After_Tax =@Total_After_Tax,
        Paid_Amount='0',Delivery_Status='Pending',Payment_Method=@Payment_Method
        where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter
         "
                cmd = New SqlCommand(sql, con)
                Add_Order_Main_Parameters(cmd, Split_Flag)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Reads back the number the server assigned, inside the same transaction, because
                ' the statement, loyalty and voucher steps below use I_ID.
                sql = "Select I_ID from Order_Main where  O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter"
                cmd = New SqlCommand(sql, con)
                Add_Order_Key_Parameters(cmd)
                adp = New SqlDataAdapter(cmd)
                Dim dt11 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt11)
                I_ID = dt11.Rows(0).ItemArray(0)
            Else
                ' Re-save of an order that already has an invoice number: the same fields are
                ' rewritten and I_ID is left unchanged.
                sql = " Update Order_Main set  O_Date=@O_Date                 
            ,Remarks=@Remarks
        ,Source=@Source,
        Split_Flag=@Split_Flag, 
        Total_Money=@Total_Money, 
            Total_Gold_995=@Total_Gold_995,
            Warehouse=@Warehouse,
            Payment_Type=@Payment_Type,
            C_ID=@C_ID,
            O_status ='1' , 
          Subtotal=@Subtotal,
            Discount='0',
            Total =@Total,
            Modified_By =@Modified_By,
            Credit_Flag='0', 
        State_Tax =@State_Tax, 
        Excise_Tax =@Excise_Tax, 
        Additional_Tax =@Additional_Tax, 
        Total_After_Tax =@Total_After_Tax,
        Paid_Amount='0',Delivery_Status='Pending',Payment_Method=@Payment_Method
        where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter
         "
                cmd = New SqlCommand(sql, con)
                Add_Order_Main_Parameters(cmd, Split_Flag)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            'DETAIL TABLE
            sql = " Update Order_Details set  Entry_Date=@Entry_Date
        where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID 
        and Shift_ID=@Shift_ID and counter=@Counter
         "
            ' Every detail line of the order gets the invoice timestamp.
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@Entry_Date", Entry_date)
            Add_Order_Key_Parameters(cmd)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()
            ' Save_Invoice_Flag is set before the client posting and the Catch block does not
            ' reset it.
            Save_Invoice_Flag = "1"

            'Client Statement
            sql = "Select Account_balance,Account_Balance_Gold from clients with (updlock) where id=@C_ID"
            ' UPDLOCK holds the client row until the transaction ends, so another save for the
            ' same client waits here and cannot read the same starting balance.
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            cmd.Transaction = transaction
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            ' Bound to DG_Temp, cell (0,0) holds the first row's money balance and cell (1,0) its
            ' gold balance; a missing client gives no row and the read throws, rolling everything
            ' back.
            DG_Temp.DataSource = dt1
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

            ' Without split charges the whole after-tax total is debited as money and the gold
            ' balance is unchanged. Example: a balance of 500 plus 222 gives 722.
            If CB_Split_Charges.Checked = CBool("False") Then
                Balance_After = CDbl(Balance_Before) + CDbl(Total_After_Tax)
                Balance_After_Gold = Balance_Before_Gold
                ' Statement row with Credit fixed at "0", Reference 'INVOICE', R_ID set to the
                ' invoice number and Priority '2'.
                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority,Remarks) values (@Warehouse,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'INVOICE',@C_ID,@R_ID,'2',@Remarks)"
                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                Add_Text_Parameter(cmd, "@Entry_Date", CStr(Now))
                Add_Text_Parameter(cmd, "@Debit", Total_After_Tax)
                Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
                Add_Text_Parameter(cmd, "@Balance_After", Balance_After)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                Add_Text_Parameter(cmd, "@R_ID", I_ID)
                Add_Text_Parameter(cmd, "@Remarks", Me.T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' This branch adds the total to the stored balance in SQL, using a Float
                ' parameter, rather than writing Balance_After; with the row still locked both
                ' give the same figure.
                sql = " Update clients Set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = Account_Balance + @Total_After_Tax where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Last_Transaction_Date", CStr(Now))
                cmd.Parameters.Add("@Total_After_Tax", SqlDbType.Float).Value = CDbl(Total_After_Tax)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            Else
                ' With split charges the taxes are worked out again on T_Total_Money alone,
                ' replacing the ones based on T_Total; the gold part is posted separately in
                ' grams. The order row keeps the totals written earlier, and these new figures go
                ' only to the statement, the client row and the voucher.
                If Frm_Main.Sales_VAT_Calculations = "1" Then
                    Total_State_Tax = Me.T_Total_VAT.Text
                    Total_Additional_Tax = "0"
                Else
                    Total_State_Tax = Me.T_Total_Money.Text * Frm_Main.State_Tax * 0.01
                    Total_Additional_Tax = Me.T_Total_Money.Text * Frm_Main.Additional_Tax * 0.01
                End If

                ' Example: money 150 with state tax 11 gives a tax of 16.5 and a debit of 166.5; a
                ' gold balance of 30 plus 12.5 grams gives 42.5.
                Total_After_Tax = CDbl(Me.T_Total_Money.Text) + CDbl(Total_State_Tax) + CDbl(Total_Excise_Tax) + CDbl(Total_Additional_Tax)

                Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(Me.T_Total_Gold_995.Text)
                Balance_After = CDbl(Balance_Before) + CDbl(Total_After_Tax)
                sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,
                     Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                    Reference,C_ID,R_ID,Priority,Remarks) values (@Warehouse,@Entry_Date,@Debit,'0',@Balance_Before,
         @Balance_After,
         @Debit_Grams,'0',@Balance_Before_Grams,
         @Balance_After_Grams,'INVOICE',@C_ID,@R_ID,'2',@Remarks)"
                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Warehouse", CB_Warehouse.Text)
                Add_Text_Parameter(cmd, "@Entry_Date", CStr(Now))
                Add_Text_Parameter(cmd, "@Debit", Total_After_Tax)
                Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
                Add_Text_Parameter(cmd, "@Balance_After", Balance_After)
                Add_Text_Parameter(cmd, "@Debit_Grams", Me.T_Total_Gold_995.Text)
                Add_Text_Parameter(cmd, "@Balance_Before_Grams", Balance_Before_Gold)
                Add_Text_Parameter(cmd, "@Balance_After_Grams", Balance_After_Gold)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                Add_Text_Parameter(cmd, "@R_ID", I_ID)
                Add_Text_Parameter(cmd, "@Remarks", Me.T_INVOICE_REMARKS.Text)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()

                ' Unlike the other branch, both balances are written as absolute values, worked
                ' out in the application from the locked read.
                sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = @Account_Balance,
            account_balance_Gold = @Account_Balance_Gold where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                Add_Text_Parameter(cmd, "@Last_Transaction_Date", CStr(Now))
                Add_Text_Parameter(cmd, "@Account_Balance", Balance_After)
                Add_Text_Parameter(cmd, "@Account_Balance_Gold", Balance_After_Gold)
                Add_Text_Parameter(cmd, "@C_ID", C_ID)
                cmd.Transaction = transaction
                cmd.ExecuteNonQuery()
            End If

            ' Copies the balances before and after this posting onto the order row; in the
            ' money-only branch the two gold values are equal.
            sql = " Update Order_Main set  Balance_Before =@Balance_Before, 
                  Balance_Before_Gold=@Balance_Before_Gold, 
                  Balance_After=@Balance_After, 
                  Balance_After_Gold=@Balance_After_Gold
                Where O_ID =@O_ID and Operation_Day=@Operation_Day 
        and operation_day_order_id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and counter=@Counter"
            cmd = New SqlCommand(sql, con)
            Add_Text_Parameter(cmd, "@Balance_Before", Balance_Before)
            Add_Text_Parameter(cmd, "@Balance_Before_Gold", Balance_Before_Gold)
            Add_Text_Parameter(cmd, "@Balance_After", Balance_After)
            Add_Text_Parameter(cmd, "@Balance_After_Gold", Balance_After_Gold)
            Add_Order_Key_Parameters(cmd)
            cmd.Transaction = transaction
            cmd.ExecuteNonQuery()

            ' Points are each non-deleted detail line's Final_Price times its item group's
            ' Loyalty_Sales_Ratio, summed over regular inventory and stones; items with an empty
            ' item group earn nothing.
            If Frm_Main.Loyalty_Points = "1" Then
                'Check If points could granted
                sql = "    SELECT ISNULL(SUM(Temp.Points), 0)  from (
             select od.Final_Price * SIG.Loyalty_Sales_Ratio as [Points]

                FROM Order_Details od, Inventory I , Setup_Category SC, Setup_Item_Group SIG
                 where SC.ID=Od.CT_ID and od.Item_Type<> 'Stone' and Od.Counter=@Main_Counter 
                 and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID 
                 and od.Shift_Id=@Shift_ID and od.delete_flag='0' and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
              Union all Select od.Final_Price * SIG.Loyalty_Sales_Ratio

               From Order_Details od, Stones_Inventory I, Setup_Item_Group SIG Where i.Id = od.Stock_Id and SIG.Item_Group=I.Item_Group and I.Item_Group <>'' 
             And od.O_ID=  @O_ID and Od.Counter=@Main_Counter   and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID 
             And od.delete_flag='0' and od.Item_Type='Stone' ) as Temp "
                cmd = New SqlCommand(sql, con)
                ' This counter comes from Frm_Main, not from the form's own Counter used in the
                ' order key.
                Add_Text_Parameter(cmd, "@Main_Counter", Frm_Main.Counter)
                Add_Text_Parameter(cmd, "@O_ID", O_ID)
                Add_Text_Parameter(cmd, "@Operation_Day", Operation_Day)
                Add_Text_Parameter(cmd, "@Operation_Day_Order_ID", Operation_Day_Order_ID)
                Add_Text_Parameter(cmd, "@Shift_ID", Shift_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                cmd.Transaction = transaction
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                Dim Processed_Points As String = dt3.Rows(0).ItemArray(0)
                ' A zero sum skips loyalty entirely. CInt rounds to the nearest whole number, with
                ' halves going to the even one, so 12.5 gives 12 and 13.6 gives 14.
                If dt3.Rows(0).ItemArray(0) > 0 Then
                    Dim Loyalty_Points As String = CInt(dt3.Rows(0).ItemArray(0))
                    'Get Last Balance_After
                    sql = "Select top 1 Balance_After from    Loyalty_History where C_ID=@C_ID order by id desc "
                    cmd = New SqlCommand(sql, con)
                    Add_Text_Parameter(cmd, "@C_ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt7 As New DataTable
                    cmd.Transaction = transaction
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt7)
                    Dim Loyalty_Points_Before As String
                    If dt7.Rows.Count > 0 Then
                        Loyalty_Points_Before = dt7.Rows(0).ItemArray(0)
                    Else
                        Loyalty_Points_Before = 0
                    End If

                    ' Example: 40 points before plus 14 granted gives a balance of 54.
                    Dim Loyalty_Points_After As String = CInt(CDbl(Loyalty_Points_Before) + CDbl(Loyalty_Points))
                    sql = " Insert into    Loyalty_History (C_ID, Entry_Date, Modified_By,  
                    Transaction_Type, Ref_ID, Amount, Balance_Before, Balance_After
                        ) 
                    Values ( @C_ID,@Entry_Date,@Modified_By,
                            'Invoice',@Ref_ID,@Amount,@Balance_Before,@Balance_After
                        )"
                    cmd = New SqlCommand(sql, con)
                    Add_Text_Parameter(cmd, "@C_ID", C_ID)
                    Add_Text_Parameter(cmd, "@Entry_Date", Entry_date)
                    Add_Text_Parameter(cmd, "@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    Add_Text_Parameter(cmd, "@Ref_ID", I_ID)
                    Add_Text_Parameter(cmd, "@Amount", Loyalty_Points)
                    Add_Text_Parameter(cmd, "@Balance_Before", Loyalty_Points_Before)
                    Add_Text_Parameter(cmd, "@Balance_After", Loyalty_Points_After)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()
                    ClientName = Me.T_Client_Name.Text
                    ' A name with any character other than letters, digits, whitespace, & or an
                    ' apostrophe is replaced by a generic greeting in the message.
                    If Regex.IsMatch(Me.T_Client_Name.Text, "[^a-zA-Z0-9\s&']") Then
                        ClientName = "Valued Client"
                    End If
                    SMS_Body = "Dear " & ClientName & vbNewLine &
                        "Your granted loyalty points is :" & Loyalty_Points & vbNewLine &
                        "Your total balance is :" & Loyalty_Points_After & vbNewLine
                    ' Only an 8-character number gets the SMS: a leading zero is dropped and "961"
                    ' is added in front, so "03123456" becomes "9613123456". Any other length
                    ' leaves Loyalty_SMS_Flag at "0".
                    Mob = Mobile
                    If Mobile.Length = 8 Then
                        If Mob.StartsWith("0") Then
                            Mob = Mob.Substring(1)
                        End If
                        Mob = "961" & Mob
                        Loyalty_SMS_Flag = "1"
                    End If
                End If
            End If

            ' Inserts one reminder per month for the count entered, and non-numeric text adds
            ' none. Each date is built from the one before it, so a start on 31 January gives 29
            ' February in a leap year and then 29 March, since AddMonths clamps to the month's
            ' last day.
            If CB_Payment_Reminders.Text <> "" Then
                If IsNumeric(CB_Payment_Reminders.Text) Then
                    Dim t As Integer = 0
                    Dim Counter_DG_Items As Date = Today
                    Do While t < CInt(CB_Payment_Reminders.Text)
                        Counter_DG_Items = CStr(Counter_DG_Items.AddMonths(1))
                        sql = " Insert into Payment_Reminders (Entry_Date,Reminder_Date,C_ID,Delete_Flag,Process_Flag)  Values (@Entry_Date,@Reminder_Date,@C_ID,@Delete_Flag,@Process_Flag)"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                        cmd.Parameters.Add("@Reminder_Date", SqlDbType.NVarChar).Value = CStr(Counter_DG_Items)
                        cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = C_ID
                        cmd.Parameters.Add("@Delete_Flag", SqlDbType.NVarChar).Value = "0"
                        cmd.Parameters.Add("@Process_Flag", SqlDbType.NVarChar).Value = "0"
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                        t += 1
                    Loop
                End If
            End If

            ' Everything from the order update to the reminders becomes visible at once; any
            ' exception before this point undoes all of it.
            transaction.Commit()

        Catch ex As System.Exception
            ' The transaction is Nothing if the connection failed to open. After the rollback,
            ' Save_Flag is reset and the payment buttons are shown again so the user can retry.
            If Not (transaction Is Nothing) Then
                transaction.Rollback()
            End If
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            Transaction_Failed = "1"
            Save_Flag = "0"
            Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
            B_Cash.Visible = True
            B_Visa.Visible = True
            B_Credit_Order.Visible = True
        Finally
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
        End Try
        ' These steps run after the commit: an exception in the SMS, printing or voucher code is
        ' not caught here and does not undo the saved invoice.
        If Transaction_Failed = "0" Then
            If Loyalty_SMS_Flag = "1" Then
                Dim x As String = Cls_Send_SMS_Broadnet.FnSendSMSType3("0", Mob, SMS_Body, Frm_Main.Sender_ID)
            End If

            Print_Invoice()
            ' With automatic vouchers on, a receipt voucher form opens already filled with the
            ' client, the new balances and, for CASH, VISA or SHOPIFY payments, the after-tax
            ' amount.
            If Frm_Main.Gen_Cash_RV_PV = "ON" Then
                ' Client995 picks the voucher form that also carries the gold balance in grams.
                If Frm_Main.Client995 = "1" Then

                    Frm_Accounts_Client_Receipt_Voucher_995.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Client_NAME.Text = T_Client_Name.Text
                    ' The balance after this invoice becomes the voucher's starting balance, in
                    ' money and in gold.
                    Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher_995.Balance_Before_Gold = Balance_After_Gold
                    Frm_Accounts_Client_Receipt_Voucher_995.T_Account_995.Text = Balance_After_Gold
                    Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "NEW"
                    If Frm_Main.Sales_Order_RV_Automatic.Trim = "1" Then
                        Frm_Accounts_Client_Receipt_Voucher_995.CASH_Receiver = "True"
                    End If
                    Frm_Accounts_Client_Receipt_Voucher_995.CB_Warehouse.Text = CB_Warehouse.Text
                    If Payment_Type = "CASH" Or Payment_Type = "VISA" Or Payment_Type = "SHOPIFY" Then
                        Frm_Accounts_Client_Receipt_Voucher_995.T_AMOUNT_usd.Text = Total_After_Tax
                    End If
                    Frm_Accounts_Client_Receipt_Voucher_995.Shopify_Payment_Type = Shopify_Payment_Type
                    Frm_Accounts_Client_Receipt_Voucher_995.CASH_Receiver_Type = Payment_Type
                    Frm_Accounts_Client_Receipt_Voucher_995.Mobile = Mobile
                    Frm_Accounts_Client_Receipt_Voucher_995.Address = Address
                    Frm_Accounts_Client_Receipt_Voucher_995.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher_995.Invoice_ID = I_ID
                    If Payment_Type = "VISA" Then
                        Frm_Accounts_Client_Receipt_Voucher_995.CB_Card_Type.Text = Card_Type_Selected
                    End If
                    Frm_Accounts_Client_Receipt_Voucher_995.Show()

                Else

                    ' The plain voucher carries money only, plus the client's email and this
                    ' form's receipt print choices.
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text
                    Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Receipt_Voucher.Email = Email
                    Frm_Accounts_Client_Receipt_Voucher.Address = Address
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.CB_Warehouse.Text = CB_Warehouse.Text
                    If Frm_Main.Sales_Order_RV_Automatic.Trim = "1" Then
                        Frm_Accounts_Client_Receipt_Voucher.Cash_Receiver = "True"
                    End If
                    If Payment_Type = "CASH" Or Payment_Type = "VISA" Or Payment_Type = "SHOPIFY" Then
                        Frm_Accounts_Client_Receipt_Voucher.T_AMOUNT_usd.Text = Total_After_Tax
                    End If
                    If CB_RV_Receipt.Checked = True Then
                        Frm_Accounts_Client_Receipt_Voucher.CB_Print_Receipt.Checked = True
                    End If
                    If CB_RV_RECEIPT_A4.Checked = True Then
                        Frm_Accounts_Client_Receipt_Voucher.CB_Print_A4.Checked = True
                    End If
                    Frm_Accounts_Client_Receipt_Voucher.Shopify_Payment_Type = Shopify_Payment_Type
                    Frm_Accounts_Client_Receipt_Voucher.CASH_Receiver_Type = Payment_Type
                    Frm_Accounts_Client_Receipt_Voucher.Invoice_ID = I_ID
                    If Payment_Type = "VISA" Then
                        Frm_Accounts_Client_Receipt_Voucher.CB_Card_Type.Text = Card_Type_Selected
                    End If
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                End If
            End If
        End If
    End Sub
End Class
