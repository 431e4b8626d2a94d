' Soft-deletes payment lines from the receipt voucher grid and filters keystrokes in the form's
' input controls. A delete flags the detail row. For a credit card line it also lowers the linked
' account balance by the line amount net of the card rate and writes a Bank_History row, all in
' one transaction on the shared connection. The grid is reloaded only after a commit. Card type
' selection loads the card's ID, rate and account id into shared fields, which the delete path
' also overwrites.
Imports System.Data.SqlClient

Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fires on any content click and acts on the first selected row, not on the clicked cell. The
    ''' grid's last row is excluded from deletion.
    ''' </summary>
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' delete a payment line
        If DG_PMT.SelectedRows(0).Index <> DG_PMT.RowCount - 1 Then
            Select Case Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Payment Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
                Case MsgBoxResult.Yes
                    ' Column 6 holds the USD amount. It is read before the transaction so that the
                    ' credit card branch can reduce it to the net value.
                    Dim Line_Amount_USD As Double = CDbl(DG_PMT(6, DG_PMT.SelectedRows(0).Index).Value.ToString())
                    Try
                        ' The connection is opened when closed, and a new transaction is always begun.
                        If con.State = ConnectionState.Closed Then
                            con.Open()
                        End If
                        ' On a connection with a pending transaction, SqlCommand requires its
                        ' Transaction property to be set. So each command below assigns it before
                        ' executing.
                        transaction = con.BeginTransaction()

                        ' Only the Catch block sets this to "1", and the grid reload at the end
                        ' runs only while it is still "0".
                        Transaction_Failed = "0"

                        ' disable row
                        sql = "update Client_payment_Details set delete_flag='1',delete_date =@delete_date, delete_user =@delete_user " _
                            & "where id = @id"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                        cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                        ' Column 1 holds the detail row id. The row is flagged with the deleting
                        ' user and time rather than removed.
                        cmd.Parameters.AddWithValue("@id", DG_PMT(1, DG_PMT.SelectedRows(0).Index).Value.ToString())
                        cmd.Transaction = transaction
                        cmd.ExecuteNonQuery()

                        ' Only credit card lines touch an account balance. Columns 11 and 12
                        ' supply the account id and card rate, and they overwrite the shared A_ID
                        ' and Credit_Card_Rate that card type selection also sets.
                        If DG_PMT(7, DG_PMT.SelectedRows(0).Index).Value.ToString() = "CREDIT CARD" Then
                            A_ID = DG_PMT(11, DG_PMT.SelectedRows(0).Index).Value.ToString()
                            Credit_Card_Rate = DG_PMT(12, DG_PMT.SelectedRows(0).Index).Value.ToString()


                            sql = " Select Balance from Setup_accounts where id =@id "
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@id", A_ID)
                            adp = New SqlDataAdapter(cmd)
                            Dim dt As New DataTable

                            cmd.Transaction = transaction
                            ' The select is run and then filled into a table bound to DG_TEMP. Its
                            ' first cell is the account's current balance. If no account row
                            ' matches, that read throws and the whole delete rolls back.
                            adp.SelectCommand.ExecuteNonQuery()
                            adp.Fill(dt)
                            DG_TEMP.DataSource = dt
                            Dim Balance_Before As String = DG_TEMP(0, 0).Value.ToString
                            ' Removes the card rate as a percentage. For example, amount 100 at
                            ' rate 3 gives 100 - 100*3*0.01 = 97.
                            Line_Amount_USD = CDbl(CStr(Line_Amount_USD - Line_Amount_USD * CDbl(Credit_Card_Rate) * 0.01))

                            ' Subtracts the net amount from the balance. Continuing the example, a
                            ' balance of 500 becomes 403. The result is stored as a string and
                            ' passed that way to the update.
                            Dim Balance_After As String = CDbl(Balance_Before) - Line_Amount_USD

                            sql = "Update Setup_Accounts set balance= @balance where id= @id"
                            cmd = New SqlCommand(sql, con)
                            cmd.Parameters.AddWithValue("@balance", Balance_After)
                            cmd.Parameters.AddWithValue("@id", A_ID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                            ' The history row records the reduction as a Credit with Debit '0' and
                            ' Reference 'RV-Delete'. R_ID is '0' and Notes is empty.
                            sql = " Insert Into Bank_History ( Name,Employee,warehouse,
                    Remarks,Entry_date,
                    Debit,Credit,
                    balance_before,balance_after,
                    Reference,S_ID,
                    R_ID,A_ID,
                    Notes) values 
                    (@name,
                     @employee,
                     @warehouse,
                    @remarks,
                    @entry_date,
                    '0',
                     @credit,
                     @balance_before,
                     @balance_after,
                     'RV-Delete',
                     @s_id,
                     '0',
                     @a_id,
                     '')"

                            cmd = New SqlCommand(sql, con)
                            ' Apostrophes in the client name are replaced with spaces before
                            ' storing.
                            cmd.Parameters.AddWithValue("@name", Replace(T_Client_NAME.Text, "'", " "))
                            cmd.Parameters.AddWithValue("@employee", Frm_Login.T_USER.Text)
                            cmd.Parameters.AddWithValue("@warehouse", CB_Warehouse.Text)
                            cmd.Parameters.AddWithValue("@remarks", T_Remarks.Text)
                            ' A null Entry_Date is stored as an empty string.
                            cmd.Parameters.AddWithValue("@entry_date", If(Entry_Date, ""))
                            ' Stores the net amount after the rate deduction, not the original
                            ' line amount.
                            cmd.Parameters.AddWithValue("@credit", CStr(Line_Amount_USD))
                            cmd.Parameters.AddWithValue("@balance_before", Balance_Before)
                            cmd.Parameters.AddWithValue("@balance_after", Balance_After)
                            cmd.Parameters.AddWithValue("@s_id", T_C_ID.Text)
                            cmd.Parameters.AddWithValue("@a_id", A_ID)
                            cmd.Transaction = transaction
                            cmd.ExecuteNonQuery()

                        End If

                        ' commit
                        transaction.Commit()

                    Catch ex As Exception
                        ' rollback only if any failure 
                        If Not transaction Is Nothing AndAlso Not transaction.Connection Is Nothing Then
                            ' Rolls back only while the transaction is still bound to a
                            ' connection. The connection is then closed here, and the Finally
                            ' block checks its state again before closing.
                            transaction.Rollback()
                        End If
                        If con.State = ConnectionState.Open Then
                            con.Close()
                        End If
                        Transaction_Failed = "1"
                        ' The user sees only a generic failure message, and no exception detail is
                        ' reported.
                        Cls_Other_Functions.LocalizedMsgBox("Operation Failed.")
                    Finally
                        If con.State = ConnectionState.Open Then
                            con.Close()
                        End If
                    End Try

                    If Transaction_Failed = "0" Then
                        ' Reloads the grid only after a successful commit.
                        load_grid()
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (code 8), minus, and the character whose code equals Keys.Delete,
    ''' which is 46, the period. That is how a dot gets past the first test, and the inner check
    ''' then rejects a second dot. The minus sign is not limited in count or position.
    ''' </summary>
    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        If (Char.IsNumber(e.KeyChar) _
            Or Asc(e.KeyChar) = 8 _
            Or Asc(e.KeyChar) = Keys.Delete _
            Or e.KeyChar = CChar("-")) Then

            If e.KeyChar = CChar(".") Then
                If T_AMOUNT_usd.Text.IndexOf(CChar(".")) > -1 Then ' ignore second dot
                    e.Handled = True
                End If

            End If
        Else
            ' Any other character is swallowed.
            e.Handled = True
        End If

    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_NAME.KeyPress
        ' Every typed character is rejected, so typing in the client name box has no effect.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Has no Handles clause here, so it runs only if wired elsewhere.
    ''' </summary>
    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Code 39 is the apostrophe, which is blocked. This copy has no Handles clause; the wired
        ' version is T_ChequeNum_KeyPress1.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Bank_KeyPress1(sender As Object, e As KeyPressEventArgs)

        ' Same apostrophe filter, with no Handles clause. CB_Bank's wired handler accepts only
        ' backspace.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub CB_Credit_Card_KeyPress1(sender As Object, e As KeyPressEventArgs)

        ' Same apostrophe filter, with no Handles clause.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        ' Same rule as the USD box: digits, backspace, minus and a single period.
        If (Char.IsNumber(e.KeyChar) _
            Or Asc(e.KeyChar) = 8 _
            Or Asc(e.KeyChar) = Keys.Delete _
            Or e.KeyChar = CChar("-")) Then

            If e.KeyChar = CChar(".") Then
                If T_Amount_LBP.Text.IndexOf(CChar(".")) > -1 Then ' ignore second dot
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If


    End Sub

    Private Sub CB_Card_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Card_Type.KeyPress
        ' Only backspace is accepted, so the card type must be picked from the list.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Same backspace-only rule, with no Handles clause here.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress

        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Public Sub CB_Card_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Card_Type.SelectedIndexChanged
        ' get selected credit card data
        Dim Opened_Here As Boolean = False
        Try
            sql = "select ID,Rate,A_ID from Setup_Cards_Type where delete_flag='0' and Card_Type=@card_type "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@card_type", CB_Card_Type.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_cc As New DataTable

            ' If the connection is already open, Open throws. Opened_Here then stays False and the
            ' caller's connection is left open, while the card fields are cleared.
            con.Open()
            Opened_Here = True
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_cc)
            con.Close()

            DG_TEMP.DataSource = dt_cc
            ' Uses the first matching non-deleted row. If no row matches, this read throws, the
            ' Catch block clears all three fields to empty strings, and the connection is already
            ' closed by then.
            Credit_Card_ID = DG_TEMP.Item(0, 0).Value.ToString
            Credit_Card_Rate = DG_TEMP.Item(1, 0).Value.ToString
            A_ID = DG_TEMP.Item(2, 0).Value.ToString

        Catch
            If Opened_Here AndAlso con.State = ConnectionState.Open Then
                con.Close()
            End If
            Credit_Card_ID = ""
            Credit_Card_Rate = ""
            A_ID = ""
        End Try
    End Sub

    Private Sub T_ChequeNum_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress


        ' This is the wired apostrophe filter for the cheque number box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_ChequeNum_TextChanged(sender As Object, e As EventArgs) Handles T_ChequeNum.TextChanged

    End Sub

    Private Sub T_Card_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Card_Number.KeyPress
        ''  BLOCK APOSTROPHE
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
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

End Class
