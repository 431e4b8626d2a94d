' Saves and deletes the CS, O and BD field groups of one Special_Order_Details row (PD_ID) and
' keeps the supplier's dollar and gold balances in step with them. Each save handler writes its
' group's columns, then compares the supplier amounts with Supplier_Gold_Before and
' Supplier_USD_Before. When they differ, it reads the balances of supplier S_ID, inserts a
' Supplier_Statement row holding the difference, and writes the new balances back. Each delete
' handler asks for confirmation, flags the row deleted and posts the amounts the line was opened
' with as a debit. All handlers share the form's con, cmd, sql and adp members and the DG_Temp
' grid, so the Before fields must already hold the opened row's amounts. Each step runs as its own
' command, so writes finished before an exception stay in the database.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Special_Order
    Inherits Form

    ''' <summary>
    ''' Saves the CS fields of detail row PD_ID. Any change in the CS supplier gold or dollar charge
    ''' is then posted to the supplier statement and balance. With no Catch here, a database or
    ''' conversion error reaches the caller once the connection is closed.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Blank amounts become "0" so that the subtraction below has numbers to work with. The box
        ' keeps showing the "0" after the save.
        If T_CS_Supplier_Gold.Text = "" Then T_CS_Supplier_Gold.Text = "0"
        If T_CS_Supplier_USD.Text = "" Then T_CS_Supplier_USD.Text = "0"


        ' All eight CS columns are bound from the boxes' text. AddWithValue types each parameter
        ' as a string, so SQL Server converts the values to the column types when the update runs.
        sql = "Update Special_Order_Details set CS_Supp_USD=@CS_Supp_USD,CS_Supp_Gold=@CS_Supp_Gold,   CS_Ct=@CS_Ct,CS_Price_CT=@CS_Price_CT,CS_Price=@CS_Price,CS_Stones=@CS_Stones,CS_Setting=@CS_Setting,CS_Total=@CS_Total where id=@id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@CS_Supp_USD", T_CS_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@CS_Supp_Gold", T_CS_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@CS_Ct", T_CS_CT.Text)
        cmd.Parameters.AddWithValue("@CS_Price_CT", T_CS_Price_CT.Text)
        cmd.Parameters.AddWithValue("@CS_Price", T_CS_Price.Text)
        cmd.Parameters.AddWithValue("@CS_Stones", T_CS_Stones.Text)
        cmd.Parameters.AddWithValue("@CS_Setting", T_CS_Setting.Text)
        cmd.Parameters.AddWithValue("@CS_Total", T_CS_Total.Text)
        cmd.Parameters.AddWithValue("@id", PD_ID)
        Try
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' A change in either amount posts both differences in one statement row. The amount that
        ' did not change is posted as a difference of zero.
        If T_CS_Supplier_Gold.Text <> Supplier_Gold_Before Or T_CS_Supplier_USD.Text <> Supplier_USD_Before Then

            ' The text is converted by late binding and the result is stored back as a string.
            ' Opening at 10 grams and saving at 12 gives "2". Saving at 7 gives "-5", which is
            ' posted as a negative credit.
            Dim statement_gold As String = T_CS_Supplier_Gold.Text - Supplier_Gold_Before
            Dim statement_dollar As String = T_CS_Supplier_USD.Text - Supplier_USD_Before


            ' The balance is read from Suppliers just before posting, not taken from the form. The
            ' statement's before value is therefore the stored balance at that moment.
            sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DS_supp_balance As New DataTable
            con.Open()
            ' ExecuteNonQuery runs the select once and its result is not used. Fill runs it again
            ' and loads the table that is read below.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS_supp_balance)
            con.Close()

            ' Item takes the column and then the row. The two reads take account_balance and
            ' Account_Balance_Gold of the first row, in the select's column order.
            DG_Temp.DataSource = DS_supp_balance

            Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

            ' The after balance is the before balance plus the difference. With a balance of 500
            ' and a dollar amount raised from 100 to 120, the difference is 20 and the after
            ' balance is 520.
            Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(statement_dollar)
            Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(statement_gold)


            ' The debit columns are fixed at '0' and the difference goes to the credit side with
            ' Reference 'PRODUCTION' and Priority '2'. R_ID ties the row to the order's reference
            ' number. Entry_date is the current time formatted as text by CStr.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", statement_dollar)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", statement_gold)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' The stored balances are replaced by the after values, so the supplier row matches
            ' the Balance_After columns of the statement row just inserted.
            sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        Finally
            con.Close()
        End Try
        ' The details grid is reloaded and the edit panel hidden only when nothing above threw.
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub
    ''' <summary>
    ''' After confirmation, flags detail row PD_ID as deleted and reverses its CS supplier gold and
    ''' dollar charges against the supplier balance. Any exception closes the connection and is
    ''' shown to the user.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try


            Dim msg_delete = "Are you sure you want to Delete the Selected Entry ?"
            ' DefaultButton2 asks for No, the second button of a Yes/No box, to be the default
            ' choice.
            Dim style_delete = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title_delete = "Confirm Delete !"
            Dim response_delete = Cls_Other_Functions.LocalizedMsgBox(msg_delete, style_delete, title_delete)

            If response_delete = MsgBoxResult.Yes Then
                ' The line's amounts as opened are reversed, not edits typed since.
                T_CS_Supplier_Gold.Text = Supplier_Gold_Before
                T_CS_Supplier_USD.Text = Supplier_USD_Before
                ' The row was opened with no stored charge when its before value is blank. Setting
                ' "0" here lets the test below skip the posting for such a row.
                If T_CS_Supplier_Gold.Text = "" Then T_CS_Supplier_Gold.Text = "0"
                If T_CS_Supplier_USD.Text = "" Then T_CS_Supplier_USD.Text = "0"
                ' The row is not removed. It keeps its data and is marked with delete_Flag '1',
                ' the login user's name in upper case, and the time as text.
                sql = " update Special_Order_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", PD_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Only an exact "0" in both boxes skips the reversal, so "0.00" still posts a
                ' statement row of zero. A non-numeric amount passes this test and then throws in
                ' the subtraction below. The Catch reports that after the row has already been
                ' flagged deleted.
                If T_CS_Supplier_Gold.Text <> "0" Or T_CS_Supplier_USD.Text <> "0" Then


                    ' The supplier balance is read again at this point, the same way as in the
                    ' save path, so the reversal starts from the stored value.
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DS_supp_balance As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DS_supp_balance)
                    con.Close()

                    DG_Temp.DataSource = DS_supp_balance

                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                    ' A deleted line is reversed by debiting its full amounts. With a balance of
                    ' 500 and a line of 120 dollars, the after balance is 380. The amounts are the
                    ' stored row's, loaded into the text boxes before the row was flagged.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_CS_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_CS_Supplier_Gold.Text


                    ' This mirrors the save posting. The stored amounts go to the debit columns,
                    ' the credits are '0', and Reference is 'PRODUCTION DELETE' with the same
                    ' Priority '2'.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_CS_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_CS_Supplier_Gold.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If
                ' The grid is refreshed and the panel hidden only when the user answered Yes and
                ' nothing threw. The Catch skips both.
                Load_Product_Details()
                P_Product_Details.Visible = False

            End If


        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    ''' <summary>
    ''' Saves the O field group of row PD_ID. It then posts any change in the O supplier gold or
    ''' dollar amount as a credit difference, following the same steps as the CS save.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If T_O_Supplier_Gold.Text = "" Then T_O_Supplier_Gold.Text = "0"
        If T_O_Supplier_USD.Text = "" Then T_O_Supplier_USD.Text = "0"
        sql = "Update Special_Order_Details set O_Supp_USD=@O_Supp_USD,O_Supp_Gold=@O_Supp_Gold,    O_Pearl=@O_Pearl,O_Matrix=@O_Matrix,O_Other1=@O_Other1,O_Other2=@O_Other2 where id=@id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_Supp_USD", T_O_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@O_Supp_Gold", T_O_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@O_Pearl", T_O_Pearl.Text)
        cmd.Parameters.AddWithValue("@O_Matrix", T_O_Matrix.Text)
        cmd.Parameters.AddWithValue("@O_Other1", T_O_Other1.Text)
        cmd.Parameters.AddWithValue("@O_Other2", T_O_Other2.Text)
        cmd.Parameters.AddWithValue("@id", PD_ID)
        ' The connection is opened outside the Try, so only the detail update is covered. The
        ' Finally closes the connection whatever the update does, and the exception still reaches
        ' the caller.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Opening at 0 dollars and 3 grams and saving at 50 dollars and 3 grams gives a dollar
        ' difference of 50 and a gold difference of 0. Both are posted in one row.
        If T_O_Supplier_Gold.Text <> Supplier_Gold_Before Or T_O_Supplier_USD.Text <> Supplier_USD_Before Then

            Dim statement_gold As String = T_O_Supplier_Gold.Text - Supplier_Gold_Before
            Dim statement_dollar As String = T_O_Supplier_USD.Text - Supplier_USD_Before


            sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DS_supp_balance As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS_supp_balance)
            con.Close()

            DG_Temp.DataSource = DS_supp_balance

            Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

            ' A balance of 1000 dollars and 40 grams with differences of 50 and 0 gives 1050 and
            ' 40.
            Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(statement_dollar)
            Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(statement_gold)


            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", statement_dollar)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", statement_gold)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        ' The refresh runs only when no exception left the method. An error in the posting steps
        ' skips it.
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub
    ''' <summary>
    ''' Asks for confirmation, flags row PD_ID deleted and reverses the O amounts the line was
    ''' opened with. Unlike the CS delete, the row is flagged before the boxes are reset and tested.
    ''' Any exception is shown to the user.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Try


            Dim msg_delete = "Are you sure you want to Delete the Selected Entry ?"
            Dim style_delete = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title_delete = "Confirm Delete !"
            Dim response_delete = Cls_Other_Functions.LocalizedMsgBox(msg_delete, style_delete, title_delete)

            If response_delete = MsgBoxResult.Yes Then
                sql = " update Special_Order_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", PD_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The line's amounts as opened are reversed, not edits typed since.
                T_O_Supplier_Gold.Text = Supplier_Gold_Before
                T_O_Supplier_USD.Text = Supplier_USD_Before
                ' A blank stored amount counts as "0". A row with no O charge in either unit
                ' therefore posts nothing.
                If T_O_Supplier_Gold.Text = "" Then T_O_Supplier_Gold.Text = "0"
                If T_O_Supplier_USD.Text = "" Then T_O_Supplier_USD.Text = "0"
                ' The test is on the exact text. "0.00" or "0.0" enter the block and post a row of
                ' zero amounts.
                If T_O_Supplier_Gold.Text <> "0" Or T_O_Supplier_USD.Text <> "0" Then


                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DS_supp_balance As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DS_supp_balance)
                    con.Close()

                    DG_Temp.DataSource = DS_supp_balance

                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                    ' Both strings are converted to numbers for the subtraction. A balance of 500
                    ' dollars and 20 grams with stored amounts of 120 dollars and 2 grams gives
                    ' 380 and 18.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_O_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_O_Supplier_Gold.Text


                    ' The reversal row for an O line has the same layout as the CS one. The debit
                    ' holds the stored amounts and the credit is '0'.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_O_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_O_Supplier_Gold.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If
                ' Reload and hide run only after a confirmed delete that did not throw.
                Load_Product_Details()
                P_Product_Details.Visible = False

            End If


        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    ''' <summary>
    ''' Saves the BD field group of row PD_ID and posts any change in the BD supplier amounts,
    ''' following the same steps as the CS and O saves.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If T_BD_Supplier_Gold.Text = "" Then T_BD_Supplier_Gold.Text = "0"
        If T_BD_Supplier_USD.Text = "" Then T_BD_Supplier_USD.Text = "0"
        sql = "Update Special_Order_Details set BD_Supp_USD=@BD_Supp_USD,BD_Supp_Gold=@BD_Supp_Gold,   BD_Ct=@BD_Ct,BD_Price_CT=@BD_Price_CT,BD_Price=@BD_Price,BD_Stones=@BD_Stones,BD_Setting=@BD_Setting,BD_Total=@BD_Total where id=@id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@BD_Supp_USD", T_BD_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@BD_Supp_Gold", T_BD_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@BD_Ct", T_BD_Ct.Text)
        cmd.Parameters.AddWithValue("@BD_Price_CT", T_BD_Price_CT.Text)
        cmd.Parameters.AddWithValue("@BD_Price", T_BD_Price.Text)
        cmd.Parameters.AddWithValue("@BD_Stones", T_BD_Stones.Text)
        cmd.Parameters.AddWithValue("@BD_Setting", T_BD_Setting.Text)
        cmd.Parameters.AddWithValue("@BD_Total", T_BD_Total.Text)
        cmd.Parameters.AddWithValue("@id", PD_ID)
        ' As in the O save, only the detail update is inside the Try. The Finally closes the
        ' connection and the exception still reaches the caller.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Either amount differing from its opened value triggers the posting. An unchanged amount
        ' is posted as zero.
        If T_BD_Supplier_Gold.Text <> Supplier_Gold_Before Or T_BD_Supplier_USD.Text <> Supplier_USD_Before Then

            ' Opening at 4 grams and saving at 6 gives a gold difference of "2". The dollar
            ' difference is "0" if that box was not edited.
            Dim statement_gold As String = T_BD_Supplier_Gold.Text - Supplier_Gold_Before
            Dim statement_dollar As String = T_BD_Supplier_USD.Text - Supplier_USD_Before


            sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DS_supp_balance As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DS_supp_balance)
            con.Close()

            DG_Temp.DataSource = DS_supp_balance

            Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

            ' A balance of 200 dollars and 15 grams with differences of 0 and 2 gives 200 and 17.
            Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(statement_dollar)
            Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(statement_gold)


            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", statement_dollar)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", statement_gold)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' The supplier row is set to the after values that were written into the statement row
            ' just inserted.
            sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub
    ''' <summary>
    ''' Confirms, flags row PD_ID deleted, then reverses the BD supplier amounts the line was opened
    ''' with as a 'PRODUCTION DELETE' debit. Any exception is shown to the user.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Try
            Dim msg_delete = "Are you sure you want to Delete the Selected Entry ?"
            Dim style_delete = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            Dim title_delete = "Confirm Delete !"
            Dim response_delete = Cls_Other_Functions.LocalizedMsgBox(msg_delete, style_delete, title_delete)

            If response_delete = MsgBoxResult.Yes Then
                sql = " update Special_Order_Details set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", PD_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The line's amounts as opened are reversed, not edits typed since.
                T_BD_Supplier_Gold.Text = Supplier_Gold_Before
                T_BD_Supplier_USD.Text = Supplier_USD_Before
                ' Unlike the CS and O deletes, blank values are not turned into "0" first. A blank
                ' amount passes this test, and the empty string then fails to convert in the
                ' subtraction below, after the row has already been flagged.
                If T_BD_Supplier_Gold.Text <> "0" Or T_BD_Supplier_USD.Text <> "0" Then


                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim DS_supp_balance As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(DS_supp_balance)
                    con.Close()

                    DG_Temp.DataSource = DS_supp_balance

                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString

                    ' A balance of 300 dollars and 10 grams with stored amounts of 0 dollars and 3
                    ' grams gives 300 and 7.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_BD_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_BD_Supplier_Gold.Text


                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_date", CStr(Now))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_BD_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_BD_Supplier_Gold.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


                ' The refresh runs only on Yes with no exception, as in the other delete handlers.
                Load_Product_Details()
                P_Product_Details.Visible = False

            End If


        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation and then checks the required fields in order. Only the first failing
    ''' check is reported. Update_Product runs only when every check passes.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim msg = "Are you sure you want to Update the Special_Order Entry ?"
        Dim style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Dim title = "Confirm Update !"
        Dim response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

        If response = MsgBoxResult.Yes Then

            ' A details grid with exactly one row is treated as having no order details, and the
            ' update is refused.
            If DG_Product_Details.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("Special_Order Details are Mandatory", MsgBoxStyle.Information, "")
            ElseIf T_Ref_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Product.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Category Is Mandatory", MsgBoxStyle.Information, "")
            ElseIf T_Description.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Description Is Mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Product_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Special_Order Status Is Mandatory", MsgBoxStyle.Information, "")
            Else
                ' A blank quantity defaults to "1", and a checked retail box forces the USD
                ' option. Both happen before Update_Product runs.
                If T_QTY.Text = "" Then T_QTY.Text = "1"
                If CB_Retail.Checked = True Then RB_USD.Checked = True
                Update_Product()


            End If

        End If

    End Sub
    ''' <summary>
    ''' Lets the user pick an image and shows it zoomed in PB_Gallery1. The path and the file name
    ''' are kept in Directory and File_Name.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        ' The filter is assigned before the dialog is shown and lists common image types.
        OpenFileDialog1.Filter = "Image (*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff)|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff"
        ' The dialog's result is not checked. A failed load is swallowed by the empty Catch, and
        ' the previous image stays displayed.
        OpenFileDialog1.ShowDialog()
        Try
            ' Directory and File_Name are set before the load. They change even when the load then
            ' fails.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' The old image is disposed only after the new one is in place, so the picture box
            ' never holds a disposed image. Image.FromFile keeps the chosen file locked while the
            ' image is in use.
            Dim Old_Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom

        Catch

        End Try


    End Sub
    ''' <summary>
    ''' Sets T_D_Setting to the price per stone times the number of stones, rounded up to a whole
    ''' number.
    ''' </summary>
    Sub Cal_D_Setting()
        Try
            ' Blank inputs count as "0", so the product is zero instead of an error. The boxes
            ' keep the text as the user typed it.
            Dim Price_Stone As String = T_D_Price_Stone.Text
            Dim Stones As String = T_D_Stones.Text
            If Price_Stone = "" Then Price_Stone = "0"
            If Stones = "" Then Stones = "0"
            ' The text is multiplied by late binding. A price of 2.5 and 3 stones gives 7.5, which
            ' the next step rounds up to 8. Non-numeric input throws here, and the empty Catch
            ' leaves the box unchanged.
            T_D_Setting.Text = Price_Stone * Stones
            T_D_Setting.Text = Math.Ceiling(CDbl(T_D_Setting.Text))

        Catch

        End Try
    End Sub
End Class
