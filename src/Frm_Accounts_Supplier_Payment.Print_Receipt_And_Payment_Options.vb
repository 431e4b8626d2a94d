' Drives the supplier payment form's payment lines: loading them into DG_PMT with running totals,
' choosing payment type and money source, soft-deleting a line while restoring any linked account
' balance, and printing the voucher. load_grid reads Supplier_Payment_Details, fills the total
' boxes and the shared Deducted_USD, Deducted_Gold and cash totals. Print_Receipt depends on those
' values and the grid rows, so load_grid must run first. Print_Receipt copies them into the
' Z_Receipt staging tables keyed by Frm_Main.Counter, which the report query reads. The form-level
' sql, cmd, adp and con objects are reused by every method, and each opens and closes con around
' its own commands.
Imports System.Data.SqlClient
Partial Public Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form



    Private Sub RB_Money_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Money_Gold.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Returns at once unless at least one print option is ticked. Otherwise it rebuilds the
    ''' staging header and detail rows for the current counter, prints the cashier receipt if asked,
    ''' then opens an A4 voucher form if asked.
    ''' </summary>
    Sub Print_Receipt()
        If CB_Print_Receipt.Checked = False And CB_Print_A4.Checked = False Then
            Exit Sub
        End If
        ' The amount in words is the voucher's whole amount, Deducted_USD, which it prints as
        ' its total (cash, cheque and bank lines).
        Dim OBJ = New ToWord(Convert.ToDecimal(Deducted_USD), currencies(0))
        Invoice_txt = OBJ.ConvertToEnglish
        ' Both staging tables are emptied for this counter first, so a reprint replaces the
        ' earlier voucher instead of adding a second set of rows that the counter-based report
        ' query would also pick up.
        sql = " Delete Z_Receipt_Manager where Counter =@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Delete Z_Receipt_Details_Manager where Counter =@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim Receipt_Number As String
        Receipt_Number = T_Receipt_Number.Text



        ' An empty cheque total becomes 0 so the CDbl below does not fail.
        If T_Total_Cheque.Text = "" Then T_Total_Cheque.Text = "0"
        ' The cheque total is folded into the on-screen total. For example, 100 cash and 50 cheque
        ' leave the box showing 150 after printing.
        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheque.Text)
        sql = "Insert into Z_Receipt_Manager ( Remarks,Counter,Entry_Date, Value_Date, PV_id, Total_USD, Total_Gold, S_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD, balance_Gold) values  (@Remarks,@Counter,@Entry_Date,@Value_Date,@PV_id,@Total_USD,@Total_Gold,@S_ID,@Name,@MOF,@Invoice_txt,@Phone,@Address,@Balance_USD,@Balance_Gold)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@PV_id", Receipt_Number)
        ' The header's Total_USD comes from Deducted_USD, not from the total box that was just
        ' changed.
        cmd.Parameters.AddWithValue("@Total_USD", If(Deducted_USD, ""))
        cmd.Parameters.AddWithValue("@Total_Gold", T_Total_Gold.Text)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
        cmd.Parameters.AddWithValue("@MOF", If(MOF, ""))
        cmd.Parameters.AddWithValue("@Invoice_txt", If(Invoice_txt, ""))
        cmd.Parameters.AddWithValue("@Phone", If(Mobile, ""))
        cmd.Parameters.AddWithValue("@Address", If(Address, ""))
        cmd.Parameters.AddWithValue("@Balance_USD", T_Account_USD.Text)
        cmd.Parameters.AddWithValue("@Balance_Gold", T_Account_Gold.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        '___________ INSERTING DETAILS___________
        Dim X As Int16
        ' Copies each grid line into the detail staging table, using the grid's column positions
        ' (2 gold, 3 main amount, 4 secondary, 5 rate, 6 total, 7 type, 8 bank, 9 cheque number,
        ' 10 cash date). The Loop Until test runs after the body and stops before the last row,
        ' which this form treats as the blank entry row.
        X = 0
        Do
            sql = "insert into Z_Receipt_DETAILS_Manager (Counter,Amount_Gold, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date) values (@Counter,@Amount_Gold,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Amount_Gold", DG_PMT.Item(2, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Amount_USD", DG_PMT.Item(3, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Amount_LBP", DG_PMT.Item(4, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Rate", DG_PMT.Item(5, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Total_Amount", DG_PMT.Item(6, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Payment_Type", DG_PMT.Item(7, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Bank", DG_PMT.Item(8, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Cheque_Number", DG_PMT.Item(9, X).Value.ToString)
            cmd.Parameters.AddWithValue("@Cash_Date", DG_PMT.Item(10, X).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            X = X + 1
        Loop Until X = (DG_PMT.Rows.Count - 1)

        ' Any failure while printing the receipt is swallowed, so the A4 step below still runs.
        Try
            ' The report joins header and details on the same counter, uses the cashier report
            ' layout, and sends it to the printer set in Frm_Main.Printer_Cashier.
            If CB_Print_Receipt.Checked = True Then Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z,Z_Receipt_Details_Manager ZZ
                  where Z.Counter='" & Frm_Main.Counter & "' and ZZ.Counter='" & Frm_Main.Counter & "' ", "PV_cashier_DT", "CR_PV_Manager_DS.rpt", Frm_Main.Printer_Cashier)
        Catch
        End Try

        If CB_Print_A4.Checked = True Then
            ' A value of "1" (after trimming) opens the dynamic A4 layout. Any other value opens
            ' the fixed A4 form.
            If Frm_Main.Dynamic_Print_Layouts.Trim = "1" Then
                Frm_Print_Supplier_PV_A4_Dynamic.Show()
            Else
                Frm_Print_Supplier_PV_A4.Show()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the bank and account combo boxes from setup tables. A failed query leaves a list empty
    ''' and raises nothing, because both steps sit inside an outer Catch.
    ''' </summary>
    Sub load_drop_down_lists()
        Try
            '____________banks Drop down list_________
            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' Values reach the combo by binding the table to DG_Drop and reading column 0 of each
            ' grid row.
            DG_Drop.DataSource = DT
            Try
                Dim X As Integer = 0
                ' Adds rows until X reaches the row count. Any exception, such as reading an empty
                ' row, ends the filling quietly and keeps the items already added.
                Do
                    CB_Bank.Items.Add(DG_Drop.Item(0, X).Value.ToString)
                    X = X + 1
                Loop Until X = DG_Drop.Rows.Count
            Catch
            End Try
            '____________ACCOUNTS Drop down list_________
            CB_Account.Items.Clear()
            ' Only accounts whose delete_flag is '0' are offered, in ascending id order.
            sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Drop.DataSource = DT1
            Try
                Dim X As Integer = 0
                Do
                    CB_Account.Items.Add(DG_Drop.Item(0, X).Value.ToString)
                    X = X + 1
                Loop Until X = DG_Drop.Rows.Count
            Catch
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Every payment-type button routes to RB_LOAD, which re-reads all the buttons. CheckedChanged
    ''' fires both for the button being cleared and for the one being checked, so RB_LOAD runs twice
    ''' per switch and settles on the new state.
    ''' </summary>
    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Tests the buttons in a fixed order, and the first checked one wins. It sets Type, the
    ''' Payment_Type text that load_grid later classifies by, and shows the matching panels: Cash
    ''' shows P1, Cheque shows P1 and P_Cheque, Gold-Gold shows only P_Gold, Gold-Cash and Cash-Gold
    ''' show P1 and P_Gold, and Gold-Cheque shows all three.
    ''' </summary>
    Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            P1.Visible = True
            Type = "Cash"
            P_Cheque.Visible = False
            P_Gold.Visible = False
            Exit Sub
        End If

        If RB_Cheque.Checked = True Then
            Type = "Cheque"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Gold.Visible = False
            Exit Sub
        End If

        If RB_Gold.Checked = True Then
            Type = "Gold-Gold"
            P1.Visible = False
            P_Cheque.Visible = False
            P_Gold.Visible = True
            Exit Sub
        End If

        If RB_Gold_Cash.Checked = True Then
            Type = "Gold-Cash"
            P1.Visible = True
            P_Cheque.Visible = False
            P_Gold.Visible = True
            Exit Sub
        End If

        If RB_Gold_Cheque.Checked = True Then
            Type = "Gold-Cheque"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Gold.Visible = True
            Exit Sub
        End If

        If RB_Money_Gold.Checked = True Then
            Type = "Cash-Gold"
            ' Cash-Gold is the only type that also empties the main and secondary amount boxes
            ' when selected.
            T_Amount_LBP.Clear()
            T_AMOUNT_usd.Clear()
            P1.Visible = True
            P_Cheque.Visible = False
            P_Gold.Visible = True
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Reloads DG_PMT, applies column visibility, and recomputes every total box and the shared
    ''' deduction and cash figures from the non-deleted lines.
    ''' </summary>
    Sub load_grid()
        ' RECEIVER picks the filter. "NEW" shows lines entered under the current entry date and
        ' counter, and "PRINT" shows the lines of the receipt number in the box. All three
        ' parameters are always added, and each query uses only the ones it names.
        If RECEIVER = "NEW" Then
            ' The main currency label from Frm_Main becomes part of the amount column's header.
            sql = " select SP.Id,Amount_Gold,Amount_USD  as [Amount " + Frm_Main.Main_Currency_Label + "] ,Amount_LBP as [Amount Secondary],Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID,Payment_Source from Supplier_Payment_Details SP  where Sp.Entry_Date =@Entry_Date and Counter =@Counter and delete_Flag = '0'  "
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_Gold,Amount_USD   as [Amount " + Frm_Main.Main_Currency_Label + "] ,Amount_LBP as [Amount Secondary],Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID,Payment_Source from Supplier_Payment_Details SP  where Sp.Receipt_Number =@Receipt_Number  and delete_Flag = '0'  "
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@Receipt_Number", T_Receipt_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_PMT.DataSource = DT
        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"

        End With
        ' The code reads the query's fields one position later in the grid: 1 Id, 2 gold, 3 main
        ' amount, 4 secondary amount, 5 rate, 6 total, 7 payment type, 8 bank, 9 cheque number, 10
        ' cash date, 11 A_ID and 12 Payment_Source. Id and A_ID are hidden here.
        DG_PMT.Columns(1).Visible = False

        DG_PMT.Columns(11).Visible = False

        If Type = "Expense" Then DG_PMT.Columns(2).Visible = False

        ' Without the secondary currency feature, the total, secondary amount and rate columns are
        ' hidden. They are still read by the sums below.
        If Frm_Main.Secondary_Currency_Feature <> "1" Then
            DG_PMT.Columns(6).Visible = False
            DG_PMT.Columns(4).Visible = False
            DG_PMT.Columns(5).Visible = False
        End If
        '_________ SUM  _________
        Try
            ' Every accumulator restarts at zero, so reloading after a delete does not add on top
            ' of the previous totals.
            T_Total_USD.Text = "0"
            T_Total_Gold.Text = "0"
            T_Total_Cheque.Text = "0"
            T_Total_Bank.Text = "0"
            Deducted_Gold = "0"
            Deducted_USD = "0"
            Total_CASH_MAIN = "0"
            Total_Cash_Secondary = "0"
            Dim X As Integer = 0
            ' Stops before the last row, the blank entry row. An exception on any row, such as a
            ' non-numeric cell, quietly ends the summing and keeps what was added so far.
            Do
                DG_PMT.Rows(X).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows(X).Height = 29
                DG_PMT.Rows(X).DefaultCellStyle.ForeColor = Color.Black


                ' Gold-Gold and Cash-Gold lines add their gold amount to the gold total. Other
                ' lines add column 6: cheque types add to the cheque total when A_ID is "0" and to
                ' the bank total otherwise, and all remaining types add to the main total.
                ' Example: Cash 100, a Cheque of 50 with A_ID 0, and Gold-Gold 10 give main 100,
                ' cheque 50 and gold 10.
                If DG_PMT.Item(7, X).Value.ToString = "Gold-Gold" Or DG_PMT.Item(7, X).Value.ToString = "Cash-Gold" Then
                    T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG_PMT.Item(2, X).Value.ToString)
                Else
                    If DG_PMT.Item(7, X).Value.ToString.Contains("Cheque") Then
                        If DG_PMT.Item(11, X).Value.ToString = "0" Then
                            T_Total_Cheque.Text = CDbl(T_Total_Cheque.Text) + CDbl(DG_PMT.Item(6, X).Value.ToString)
                        Else
                            T_Total_Bank.Text = CDbl(T_Total_Bank.Text) + CDbl(DG_PMT.Item(6, X).Value.ToString)
                        End If
                    Else
                        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG_PMT.Item(6, X).Value.ToString)
                    End If
                End If

                ' Any type containing "Gold" except Cash-Gold deducts gold (column 2), and
                ' everything else deducts money (column 6). A Gold-Cash line therefore adds money
                ' to the main total above and gold here. With the example above, Deducted_USD is
                ' 150 and Deducted_Gold is 10.
                If DG_PMT.Item(7, X).Value.ToString.Contains("Gold") = True And DG_PMT.Item(7, X).Value.ToString <> "Cash-Gold" Then
                    Deducted_Gold = CDbl(Deducted_Gold) + CDbl(DG_PMT.Item(2, X).Value.ToString)
                Else
                    Deducted_USD = CDbl(Deducted_USD) + CDbl(DG_PMT.Item(6, X).Value.ToString)
                End If

                ' Cash-drawer totals count only Cash and Gold-Cash lines not paid from a bank
                ' account, adding the main amount and the secondary amount separately. These
                ' columns are found by name, not by position.
                If (DG_PMT.Item("Payment_Type", X).Value.ToString = "Cash" Or DG_PMT.Item("Payment_Type", X).Value.ToString = "Gold-Cash") And DG_PMT.Item("Payment_Source", X).Value.ToString <> "Bank Account" Then
                    Total_CASH_MAIN = CDbl(Total_CASH_MAIN) + CDbl(DG_PMT.Item(3, X).Value.ToString)
                    Total_Cash_Secondary = CDbl(Total_Cash_Secondary) + CDbl(DG_PMT.Item(4, X).Value.ToString)
                End If

                X = X + 1
            Loop Until X = (DG_PMT.Rows.Count - 1)
        Catch
        End Try

        Dim Remaining_USD As String
        Remaining_USD = T_Total_USD.Text
        ' Save-and-close is offered only when the grid holds more than the blank entry row.
        If DG_PMT.Rows.Count <> 1 Then B_Save_Close.Visible = True Else B_Save_Close.Visible = False
        ' The money paid is main plus cheque plus bank. With the example above and an account
        ' balance of 1000, that is 150, leaving 850 remaining. The gold remaining is the account
        ' gold minus 10.
        Total_Amount = CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheque.Text) + CDbl(T_Total_Bank.Text)
        T_Total_Remaining.Text = T_Account_USD.Text - Total_Amount
        T_Total_Gold_Remaining.Text = T_Account_Gold.Text - T_Total_Gold.Text
    End Sub
    Sub Clear_Boxes()

        T_AMOUNT_usd.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""
        T_Amount_Gold.Clear()
    End Sub

    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' Any content click outside the entry row asks for confirmation, then soft-deletes the
    ''' selected line. If the line came from an account, it also restores that account's balance and
    ''' logs the reversal, all in one transaction.
    ''' </summary>
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' The blank entry row has no stored line, so clicks on it are ignored.
        If DG_PMT.SelectedRows(0).Index = DG_PMT.RowCount - 1 Then Exit Sub
        Select Case Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Payment Entry ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm Delete !")
            Case MsgBoxResult.Yes
                Try
                    ' A connection and transaction are started here only when the connection is
                    ' closed. Every command below is then attached to that transaction.
                    If con.State = ConnectionState.Closed Then
                        con.Open()
                        transaction = con.BeginTransaction()
                    End If
                    Transaction_Failed = "0"
                    ' The line is not removed. It is flagged deleted with the current time as text
                    ' and the upper-cased login user, so the delete_Flag = '0' filter in load_grid
                    ' hides it.
                    sql = "update Supplier_payment_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@ID", DG_PMT.Item(1, DG_PMT.SelectedRows(0).Index).Value.ToString)
                    cmd.Transaction = transaction
                    cmd.ExecuteNonQuery()

                    ' A_ID of "0" or empty means the line did not draw on an account, so only the
                    ' flag update is committed.
                    A_ID = DG_PMT.Item(11, DG_PMT.SelectedRows(0).Index).Value.ToString
                    If A_ID <> "0" And A_ID <> "" Then
                        sql = " Select Balance from Setup_accounts where ID =@A_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim DT As New DataTable
                        cmd.Transaction = transaction
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(DT)
                        DG_TEMP.DataSource = DT
                        A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                        ' The account is credited back by the deleted line's Total_Amount (column 6).
                        ' Example: a balance of 2000 with a line of 150 gives 2150, which is written
                        ' to both Bank_History and Setup_accounts.
                        A_Balance_After = CDbl(A_Balance_Before) + CDbl(DG_PMT.Item(6, DG_PMT.SelectedRows(0).Index).Value)

                        ' The reversal is logged with the line total as Debit, Credit fixed at
                        ' '0', and the before and after balances, referenced to the supplier and
                        ' the receipt number.
                        sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Name,@Employee,@Warehouse,@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Delete Supplier PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Name", T_NAME.Text)
                        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
                        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
                        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit", DG_PMT.Item(6, DG_PMT.SelectedRows(0).Index).Value.ToString)
                        cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
                        cmd.Parameters.AddWithValue("@Balance_After", A_Balance_After)
                        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
                        cmd.Parameters.AddWithValue("@R_ID", T_Receipt_Number.Text)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        sql = " Update Setup_accounts set Balance = @Balance where ID =@A_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Balance", A_Balance_After)
                        cmd.Parameters.AddWithValue("@A_ID", A_ID)
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()
                    End If
                    ' The flag update, history row and balance update are committed together, so a
                    ' failure in any of them leaves none applied.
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
                ' The grid is reloaded only after a commit, which also recomputes all totals
                ' without the deleted line.
                If Transaction_Failed = "0" Then load_grid()
        End Select
    End Sub
    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        ' Accepts digits, backspace (8), the decimal point (46) and minus. A second decimal point
        ' is rejected once the text already holds one. The gold and secondary amount boxes use the
        ' same rule.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or (e.KeyChar = "-") Then
            If e.KeyChar = "." Then If T_AMOUNT_usd.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        ' Swallowing every key makes the name box read-only from the keyboard. The account balance
        ' and total boxes below use the same handler body.
        e.Handled = True
    End Sub
    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or (e.KeyChar = "-") Then
            If e.KeyChar = "." Then If T_Amount_LBP.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub RB_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Gold_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Gold_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Cheque.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Safe_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier.CheckedChanged
        RB_Load_Source()
    End Sub
    ''' <summary>
    ''' Sets Source from the money-source buttons. Cashier and Safe clear any chosen account and
    ''' A_ID, hide the bank-account panel, and re-enable the Cash, Gold and Gold-Cash options.
    ''' </summary>
    Sub RB_Load_Source()
        If RB_Cashier.Checked = True Then
            Source = "Cashier"
            CB_Account.Text = ""
            A_ID = ""
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
            RB_Cash.Enabled = True
            RB_Gold.Enabled = True
            RB_Gold_Cash.Enabled = True
            Exit Sub
        End If
        If RB_Safe.Checked = True Then
            Source = "Safe"
            P_Bank_Account.Visible = False
            CB_Account.Text = ""
            A_ID = ""
            RB_Cash.Enabled = True
            RB_Cash.Enabled = True
            RB_Gold.Enabled = True
            RB_Gold_Cash.Enabled = True
            Exit Sub
        End If
        ' Paying from a bank account disables Cash, Gold and Gold-Cash and forces Cheque. Checking
        ' Cheque raises its CheckedChanged, so RB_LOAD also updates Type and the panels.
        If RB_Bank_Account.Checked = True Then
            Source = "Bank Account"
            RB_Cash.Enabled = False
            RB_Gold.Enabled = False
            RB_Gold_Cash.Enabled = False
            RB_Cheque.Checked = True
            P_Bank_Account.Visible = True
            Exit Sub
        End If
    End Sub

    Private Sub T_Account_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Account_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_Gold.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Amount_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Or (e.KeyChar = "-") Then
            If e.KeyChar = "." Then If T_Amount_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Gold.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
        ' Only the apostrophe (39) is refused in the cheque number. All other keys pass.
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

    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        ' Only backspace is let through, so a bank can be picked from the list but not typed.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged

    End Sub

    ''' <summary>
    ''' Looks up the ID and current balance of the chosen non-deleted account and takes the first
    ''' match. When nothing matches, reading row 0 fails, A_ID is reset to empty, and
    ''' A_Balance_Before keeps its earlier value.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_TEMP.DataSource = DT
            A_ID = DG_TEMP.Item(0, 0).Value.ToString
            A_Balance_Before = DG_TEMP.Item(1, 0).Value.ToString
        Catch
            A_ID = ""
        End Try
    End Sub
    Private Sub RB_Bank_Account_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Bank_Account.CheckedChanged
        RB_Load_Source()
    End Sub
End Class
