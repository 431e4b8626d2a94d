' Moves gold between the safe and supplier accounts, and between two suppliers, writing each move
' into several SQL Server tables and then printing a slip. Each transfer handler checks the chosen
' suppliers and amounts, reads balances from the form's text boxes or from the Suppliers table,
' and computes the new balance. It then inserts snapshot and ledger rows before updating the
' supplier's stored gold balance. The handlers share the form-level connection, command, adapter
' and SQL string, and pass the slip's source and target through Funds_Transfer_Source and
' Funds_Transfer_Target, which must be set before Print_Fund_Transfer runs. The 18K amount box
' feeds the 995 amount box through a conversion on each edit, and the supplier ledger always moves
' the 995 figure.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Keeps the 995 amount box in step with the 18K box. The 18K grams are multiplied by 750 and
    ''' divided by Frm_Main.Main_Gold_Fund_Type when that is set, or by 995 otherwise, then rounded
    ''' to three places. With no fund type, 10 in the 18K box gives 10 * 750 / 995 = 7.5376...,
    ''' shown as 7.538. The transfer handlers post T_TF_Transfer_Amount to the supplier ledger, so
    ''' this is how an 18K amount reaches it.
    ''' </summary>
    Private Sub T_TF_Transfer_Amount_18K_TextChanged(sender As Object, e As EventArgs) Handles T_TF_Transfer_Amount_18K.TextChanged
        Try
            ' An empty Main_Gold_Fund_Type selects the fixed 995 divisor in the Else branch;
            ' otherwise its text is converted to a number for the division.
            If Frm_Main.Main_Gold_Fund_Type <> "" Then
                ' The text is compared to the number 0 by late-bound conversion, so a zero leaves
                ' the 995 box unchanged. Empty or non-numeric text throws, and the empty Catch
                ' swallows it, which is why clearing the 18K box after a transfer does not refill
                ' the 995 box.
                If T_TF_Transfer_Amount_18K.Text <> 0 Then
                    T_TF_Transfer_Amount.Text = (T_TF_Transfer_Amount_18K.Text * 750 / Frm_Main.Main_Gold_Fund_Type)
                    ' The line above stores the unrounded quotient as text; this line parses it
                    ' back and keeps three decimals, so 7.53768... becomes 7.538.
                    T_TF_Transfer_Amount.Text = Math.Round(CDbl(T_TF_Transfer_Amount.Text), 3)
                End If
            Else
                If T_TF_Transfer_Amount_18K.Text <> 0 Then
                    T_TF_Transfer_Amount.Text = (T_TF_Transfer_Amount_18K.Text * 750 / 995)
                    T_TF_Transfer_Amount.Text = Math.Round(CDbl(T_TF_Transfer_Amount.Text), 3)
                End If
            End If


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Refills the print table with one row describing the current transfer, then shows
    ''' Frm_Print_Funds_Transfer. Callers must set Funds_Transfer_Source and Funds_Transfer_Target
    ''' first. They must also call it before clearing the amount and note boxes, because the row is
    ''' built from those boxes at this moment.
    ''' </summary>
    Sub Print_Fund_Transfer()
        ' Emptying the table first means it holds only the transfer being printed; a second call
        ' replaces the previous row instead of adding to it.
        sql = "Truncate Table Z_Print_Funds_Transfer "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Both amounts go in as the text shown in the boxes, so the slip carries the 18K figure
        ' and its 995 equivalent. In a supplier-to-supplier transfer the 18K value is whatever the
        ' box holds, "0" when it was left empty.
        sql = " Insert into Z_Print_Funds_Transfer (Source, Target, Amount_18,Amount_995,Notes) values
              (@Source, @Target, @Amount_18,@Amount_995,@Notes) "
        cmd = New SqlCommand(sql, con)
        con.Open()
        ' Source and Target come from form-level fields that each transfer handler sets just
        ' before calling this method.
        cmd.Parameters.Add("@Source", SqlDbType.NVarChar).Value = Funds_Transfer_Source
        cmd.Parameters.Add("@Target", SqlDbType.NVarChar).Value = Funds_Transfer_Target
        cmd.Parameters.Add("@Amount_18", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount_18K.Text
        cmd.Parameters.Add("@Amount_995", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
        cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text

        cmd.ExecuteNonQuery()
        con.Close()
        ' The form is shown only after the insert has run and the connection is closed.
        Frm_Print_Funds_Transfer.Show()


    End Sub

    ''' <summary>
    ''' Moves gold out of the safe to supplier 1. The safe balance box falls by the transfer amount,
    ''' then a new funds snapshot and a Fund_Statement credit row are written. Supplier 1's gold
    ''' balance in Suppliers then falls by the 995 amount, with matching Supplier_Statement and
    ''' Production_Transactions rows. Each statement opens and closes the connection on its own,
    ''' with no transaction around them, so an exception partway leaves the earlier rows in place.
    ''' </summary>
    Private Sub B_TF_Safe_Supp1_Click(sender As Object, e As EventArgs) Handles B_TF_Safe_Supp1.Click


        ' Checks run in order and stop at the first failure. The 18K amount is required only in
        ' 18K mode, but the 995 amount is always required because the supplier side posts it.
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier 1 Selection is mandatory")
        ElseIf T_TF_Transfer_Amount_18K.Text = "" And RB_TF_18.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 18K Amount is mandatory")
        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")
        Else
            ' All balance boxes below are read after Refresh_Accounts has run.
            Refresh_Accounts()
            Safe_USD = T_Safe_Usd_Balance.Text
            ' One timestamp is taken here and reused for the funds, Fund_Statement and
            ' Supplier_Statement rows, so they carry the same time.
            Transfer_Date = Now
            ' An empty 18K box, allowed in 995 mode, becomes "0" for the slip. Setting it fires
            ' the TextChanged handler, which leaves the 995 box alone because the value is zero.
            If T_TF_Transfer_Amount_18K.Text = "" Then T_TF_Transfer_Amount_18K.Text = "0"


            If RB_TF_995.Checked = True Then
                ' The old 995 balance is kept in Safe_Gold for the statement's balance_before
                ' before the box is lowered.
                Safe_Gold = T_Safe_Gold_Balance_Main.Text
                ' Minus has no string meaning, so late binding converts both texts to numbers:
                ' 120.5 minus 7.538 leaves 112.962 in the box. The change also fires the mirror
                ' handler at the end of this file.
                T_Safe_Gold_Balance_Main.Text = T_Safe_Gold_Balance_Main.Text - T_TF_Transfer_Amount.Text

                ' funds receives a full snapshot of every balance box rather than a delta. The box
                ' just lowered supplies the new 995 balance, and the others are copied as they
                ' stand.
                sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,
                Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                  @Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,
                  @Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,
                  @Cashier_Cheques,@Last_modified,@Modified_By)"
                ' A new SqlCommand is built for each statement, so parameters from the previous
                ' command never carry over.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                ' Modified_By stores the login name upper-cased, while Fund_Statement's Employee
                ' column below keeps it as typed.
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The safe side is recorded as a credit with a literal zero debit, tagged Safe to
                ' Supp on account GOLD 995. balance_before and balance_after bracket the change,
                ' for example 120.5 and 112.962.
                sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,
                        Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,
                        @Balance_Before,@Balance_After,'Safe','Safe to Supp',N'GOLD 995',
                        @Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                ' The note is prefixed with the supplier name from the combo box, so the statement
                ' names the counterparty.
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & CB_TF_Supplier1.Text & " - " & T_TF_Transfer_Notes.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_TF_18.Checked = True Then
                ' The 18K branch runs the same sequence on the 18K balance box. The 18K amount
                ' itself, not its 995 conversion, is taken off the box and written as the credit.
                Safe_Gold = T_Safe_Gold_Balance_18K.Text
                T_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text - T_TF_Transfer_Amount_18K.Text

                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,
                Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,
                  @Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,
                  @Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,
                  @Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Account is GOLD 18K here, pairing the statement row with the 18K balance box.
                sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,
                        Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,'0',@Credit,
                        @Balance_Before,@Balance_After,'Safe','Safe to Supp',N'GOLD 18K',
                        @Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Credit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount_18K.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & CB_TF_Supplier1.Text & " - " & T_TF_Transfer_Notes.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            'Get Supplier 1 Account Balance
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            ' Reads supplier 1's current dollar and gold balances. dt.Rows(0) expects the id to
            ' exist; a missing supplier raises an exception after the safe rows are already
            ' written.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' Balance_Before is a form-level field reused by every handler. Here it only fills the
            ' dollar before and after columns, which get the same value because no dollars move.
            Balance_Before = dt.Rows(0)("Account_Balance")
            Dim Old_G_Balance As String = dt.Rows(0)("Account_Balance_Gold")

            ' The supplier side always uses the 995 amount, even in 18K mode, where that box holds
            ' the converted figure. For example, a gold balance of 50 and a 7.538 transfer give
            ' 42.462, kept as text.
            Dim Balance_After_Gold As String = CDbl(Old_G_Balance) - CDbl(T_TF_Transfer_Amount.Text)

            'Update supplier Statement
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before,
         @Balance_Before,@Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,
         'Transfer From Safe' ,@S_ID,'','3')"
            ' The grams go in Debit_Grams with Credit_Grams zero, and both dollar movement columns
            ' are zero. Reference is fixed to Transfer From Safe.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Grams", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_G_Balance
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Production_Transactions records the same grams in the In column with Out zero; the
            ' other two handlers use Out for the supplier that gives gold.
            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,@Amount,'0','0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            ' Production entries take a fresh Now instead of Transfer_Date. Their time can differ
            ' slightly from the other rows.
            cmd.Parameters.Add("@Entry_date", SqlDbType.DateTime).Value = Now
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Amount", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ''-------update supplier account----
            sql = "Update Suppliers set  account_balance_Gold =@Balance_Gold  where id= @ID "
            ' The stored gold balance is written last, after both ledger rows, using the value
            ' computed from the read above.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The slip names the safe as source. Any state other than 18K being checked yields the
            ' Safe 995K label.
            If RB_TF_18.Checked = True Then
                Funds_Transfer_Source = "Safe 18K"
            Else
                Funds_Transfer_Source = "Safe 995K"

            End If
            Funds_Transfer_Target = CB_TF_Supplier1.Text
            ' Printing comes before the boxes are cleared because Print_Fund_Transfer takes the
            ' amounts and notes from them.
            Print_Fund_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information, "")
            ' Clearing the 18K box below fires its TextChanged handler, whose conversion of the
            ' empty text throws and is swallowed, so the 995 box stays empty.
            T_TF_Transfer_Notes.Clear()
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()
            Load_Summary()
        End If


    End Sub

    ''' <summary>
    ''' Works in reverse of the safe-to-supplier handler: gold comes from supplier 1 into the safe.
    ''' The safe box rises and the Fund_Statement row is a debit tagged Supp to Safe. Supplier 1's
    ''' gold balance rises by the 995 amount with a Credit_Grams statement row, and the production
    ''' row uses Out. The slip shows the supplier as source and the safe as target.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' The 995 amount is checked before the 18K amount here, the reverse of the other safe
        ' handler, so with both empty the 995 message appears first.
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier 1 Selection is mandatory")
        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")
        ElseIf T_TF_Transfer_Amount_18K.Text = "" And RB_TF_18.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 18K Amount is mandatory")
        Else
            If T_TF_Transfer_Amount_18K.Text = "" Then T_TF_Transfer_Amount_18K.Text = "0"
            Refresh_Accounts()
            Safe_USD = T_Safe_Usd_Balance.Text
            Transfer_Date = Now
            If RB_TF_995.Checked = True Then
                Safe_Gold = T_Safe_Gold_Balance_Main.Text
                ' CDbl makes the addition numeric. Without it, + on two strings would join them,
                ' so 100 and 5 would give 1005 instead of 105.
                T_Safe_Gold_Balance_Main.Text = CDbl(T_Safe_Gold_Balance_Main.Text) + CDbl(T_TF_Transfer_Amount.Text)

                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Debit carries the amount and Credit is a literal zero, the mirror of the
                ' safe-to-supplier rows.
                sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp to Safe',N'GOLD 995',@Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & CB_TF_Supplier1.Text & " - " & T_Notes_Adjustment.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_TF_18.Checked = True Then
                Safe_Gold = T_Safe_Gold_Balance_18K.Text
                ' The 18K balance rises by the 18K amount itself, while the supplier side below
                ' still moves the 995 amount.
                T_Safe_Gold_Balance_18K.Text = CDbl(T_Safe_Gold_Balance_18K.Text) + CDbl(T_TF_Transfer_Amount_18K.Text)
                sql = "Insert into funds(Safe_Usd,Safe_Secondary, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Safe_Usd", SqlDbType.NVarChar).Value = T_Safe_Usd_Balance.Text
                cmd.Parameters.Add("@Safe_Secondary", SqlDbType.NVarChar).Value = T_Safe_Secondary_Balance.Text
                cmd.Parameters.Add("@Safe_Gold_18K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Safe_Gold_21K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_21K.Text
                cmd.Parameters.Add("@Safe_Gold_14K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_14K.Text
                cmd.Parameters.Add("@Safe_Gold_24K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_24K.Text
                cmd.Parameters.Add("@Safe_Gold_22K", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_22K.Text
                cmd.Parameters.Add("@Safe_Gold_995", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_Main.Text
                cmd.Parameters.Add("@Cashier_Usd", SqlDbType.NVarChar).Value = T_Cashier_Balance_USD.Text
                cmd.Parameters.Add("@Safe_Cheques", SqlDbType.NVarChar).Value = T_Safe_Cheque_Balance.Text
                cmd.Parameters.Add("@Cashier_Cheques", SqlDbType.NVarChar).Value = T_Cashier_Cheque_Balance.Text
                cmd.Parameters.Add("@Last_modified", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp to Safe',N'GOLD 18K',@Notes,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text
                cmd.Parameters.Add("@Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
                cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount_18K.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Safe_Gold
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Safe_Gold_Balance_18K.Text
                cmd.Parameters.Add("@Notes", SqlDbType.NVarChar).Value = "Spp:" & CB_TF_Supplier1.Text & " - " & T_Notes_Adjustment.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            'Get Supplier 1 Account Balance
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' This is the same lookup as in the safe-to-supplier handler. Supplier 1 must exist,
            ' or Rows(0) fails after the safe rows are written.
            Balance_Before = dt.Rows(0)("Account_Balance")
            Dim Old_G_Balance As String = dt.Rows(0)("Account_Balance_Gold")

            ' Here the supplier's gold balance grows: 50 plus 7.538 gives 57.538.
            Dim Balance_After_Gold As String = CDbl(Old_G_Balance) + CDbl(T_TF_Transfer_Amount.Text)

            'Update supplier Statement
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before,
         @Balance_Before,'0',@Grams,@Balance_Before_Grams,@Balance_After_Grams,
         'Transfer To Safe' ,@S_ID,'','3')"
            ' Grams land in Credit_Grams with Debit_Grams zero, and Reference is Transfer To Safe.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Grams", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_G_Balance
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The amount goes to Out here, the opposite column from the safe-to-supplier handler.
            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,'0',@Amount,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            cmd.Parameters.Add("@Entry_date", SqlDbType.DateTime).Value = Now
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Amount", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            '-----------update balance------
            sql = "Update Suppliers set  account_balance_Gold =@Balance_Gold  where id= @ID "
            ' As in the other handlers, the balance update follows the ledger rows.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Safe is the target and the supplier the source on the slip.
            If RB_TF_18.Checked = True Then
                Funds_Transfer_Target = "Safe 18K"

            Else
                Funds_Transfer_Target = "Safe 995K"
            End If


            Funds_Transfer_Source = CB_TF_Supplier1.Text
            Print_Fund_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information, "")
            T_TF_Transfer_Notes.Clear()
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()
            Load_Summary()
        End If

    End Sub

    ''' <summary>
    ''' Moves gold from supplier 1 to supplier 2 with no safe rows. Supplier 1 is debited, then
    ''' supplier 2 credited, each with a statement row, a production row and a balance update, all
    ''' using the 995 amount. The 18K box is not checked and only defaults to "0" for the slip.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        'Transfer from account to another
        Transfer_Date = Now
        ' Transfer_Date is set before these checks, so it changes even when a check fails; both
        ' statement rows below share it.
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier 1 Selection is mandatory")
        ElseIf S_ID2 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier 2 Selection is mandatory")
        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")
        Else
            If T_TF_Transfer_Amount_18K.Text = "" Then T_TF_Transfer_Amount_18K.Text = "0"

            '-------------------remove from supplier 1---------------------------
            Refresh_Accounts()
            'Get Supplier 1 Account Balance
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            ' Supplier 1 is read, debited and saved before supplier 2 is touched. If supplier 2 is
            ' missing, the debit is already stored when Rows(0) fails.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Balance_Before = dt.Rows(0)("Account_Balance")
            Dim Old_G_Balance As String = dt.Rows(0)("Account_Balance_Gold")

            Dim Balance_After_Gold As String = CDbl(Old_G_Balance) - CDbl(T_TF_Transfer_Amount.Text)

            'Update supplier Statement
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before,
         @Balance_Before,@Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,
         @Reference ,@S_ID,'','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Grams", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_G_Balance
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_Gold
            ' Each leg's Reference names the other supplier from the combo boxes, so the two
            ' statement rows point at each other.
            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Transfer To " & CB_TF_Supplier2.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Supplier 1's production row uses Out, and supplier 2's uses In.
            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,'0',@Amount,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID1
            cmd.Parameters.Add("@Entry_date", SqlDbType.DateTime).Value = Now
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Amount", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ''-------update supplier account----
            sql = "Update Suppliers set  account_balance_Gold =@Balance_Gold  where id= @ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID1
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ''-----------------------------------------------------------------------------------------------------
            ''-----------------------------add to supplier 2--------------------------------------
            'Get Supplier 2 Account Balance
            sql = "Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID "
            ' Supplier 2 is read only after supplier 1's update. If both selections share one id,
            ' the read sees the debited balance and the credit restores it, leaving two offsetting
            ' statement rows and no net change.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID2
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            Balance_Before = dt2.Rows(0)("Account_Balance")
            ' Old_G_Balance and Balance_After_Gold are reused for supplier 2, so supplier 1's
            ' values are overwritten from here on.
            Old_G_Balance = dt2.Rows(0)("Account_Balance_Gold")

            ' For example, supplier 2 at 30 receiving 7.538 ends at 37.538.
            Balance_After_Gold = CDbl(Old_G_Balance) + CDbl(T_TF_Transfer_Amount.Text)

            'Update supplier Statement
            sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,
                balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) 
            values 
         (@Remarks,@Entry_date,'0','0',@Balance_Before,
         @Balance_Before,'0',@Grams,@Balance_Before_Grams,@Balance_After_Grams,
          @Reference ,@S_ID,'','3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Remarks", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = Transfer_Date
            cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = Balance_Before
            cmd.Parameters.Add("@Grams", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            cmd.Parameters.Add("@Balance_Before_Grams", SqlDbType.NVarChar).Value = Old_G_Balance
            cmd.Parameters.Add("@Balance_After_Grams", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@Reference", SqlDbType.NVarChar).Value = "Transfer From " & CB_TF_Supplier1.Text
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID2
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) 
            values 
         (@Operation_Day,@S_ID,@Entry_date,@Description,@Amount,'0','0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
            cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID2
            cmd.Parameters.Add("@Entry_date", SqlDbType.DateTime).Value = Now
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_TF_Transfer_Notes.Text
            cmd.Parameters.Add("@Amount", SqlDbType.NVarChar).Value = T_TF_Transfer_Amount.Text
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ''-------update supplier account----
            sql = "Update Suppliers set  account_balance_Gold =@Balance_Gold  where id= @ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Balance_Gold", SqlDbType.NVarChar).Value = Balance_After_Gold
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_ID2
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The slip runs from supplier 1 to supplier 2, using their combo box names.
            Funds_Transfer_Target = CB_TF_Supplier2.Text
            Funds_Transfer_Source = CB_TF_Supplier1.Text
            Print_Fund_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information, "")
            T_TF_Transfer_Notes.Clear()
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()
            Load_Summary()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors each change of the main safe balance box into T_TF_Safe_Gold_Balance_995, including
    ''' the changes made by the 995 branches of the transfer handlers, so the transfer panel shows
    ''' the new balance.
    ''' </summary>
    Private Sub T_Safe_Gold_Balance_995_TextChanged(sender As Object, e As EventArgs) Handles T_Safe_Gold_Balance_Main.TextChanged
        T_TF_Safe_Gold_Balance_995.Text = T_Safe_Gold_Balance_Main.Text
    End Sub

End Class
