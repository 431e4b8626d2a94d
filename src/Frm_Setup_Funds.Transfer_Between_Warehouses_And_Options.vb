' Supports the funds setup form. A timer polls a serial port and puts the filtered reading into
' the 18K transfer amount box. Buttons swap tab pages and show or hide the warehouse fields, and
' one validates an 18K gold-to-stock transfer. The main routine moves a money or cheque balance
' from one warehouse to another. It reads the source row, subtracts, updates it and writes a
' credit line to the fund statement, then does the same for the destination with addition and a
' debit line. Form-level fields such as sql, cmd, adp, con, WH_ID, Transfer_Date and the
' WH_Account before and after values carry state between these steps, and each step overwrites
' what the one before it set.
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception from the port read or the filtering is swallowed, so a failed poll leaves the
    ''' text box unchanged and shows nothing to the user.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Try
            Load_Balance_Connection()
        Catch

        End Try
    End Sub

    Public Sub Load_Balance_Connection()
        Dim Data As String = ""
        ' ReadExisting returns whatever characters are buffered on the port at this moment, which
        ' is empty when nothing arrived since the last tick. If it throws, the re-enable at the
        ' end of this method is never reached.
        Data += Frm_Main.comPort1.ReadExisting

        Try
            ' An empty read keeps the previous value in the box instead of blanking it.
            If Data <> "" Then
                ' The raw port text goes through Cls_Filter_Balance_String.Filter_Balance, and its
                ' result replaces the whole box text.
                T_TF_Transfer_Amount_18K.Text = Cls_Filter_Balance_String.Filter_Balance(Data)
            End If

        Catch
        End Try
        ' Runs even when filtering failed, because the Catch above absorbs that error and control
        ' falls through to here.
        Timer2.Enabled = True
        Data = ""
    End Sub


    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Uses the main form's gold fund type when one is set and falls back to "995". The stock
        ' type is set before Reset_Gold_Account runs.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then
            CB_Stock_Type.Text = Frm_Main.Main_Gold_Fund_Type
        Else
            CB_Stock_Type.Text = "995"
        End If

        Reset_Gold_Account()

    End Sub

    Private Sub B_Transfer_18_Stock_Click(sender As Object, e As EventArgs) Handles B_Transfer_18_Stock.Click
        If T_TR_18.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is Mandatory")
            Exit Sub
        End If
        ' CDbl throws on non-numeric text in either box, and nothing here catches it. An amount
        ' equal to the stock amount is accepted, because only a strictly greater one is rejected.
        If CDbl(T_TR_18.Text) > CDbl(T_SU_18.Text) Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount should be less then Stock Amount")
            Exit Sub
        End If
        If CB_Warehouse_Transfer.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Warehouse is mandatory")
            Exit Sub
        End If
        ' The stock type is forced to 18K whatever was selected before, since this button only
        ' transfers 18K stock.
        CB_Stock_Type.Text = "18K"

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim i As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once without keeping its rows. Fill then runs it again
        ' and loads the rows into the table.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(i)
        con.Close()
        ' Only the existence of a barcode row for the warehouse is checked, and none of its gold
        ' columns are read here. Without a row, the user is sent to configure stock type defaults.
        If i.Rows.Count = 0 Then
            Cls_Other_Functions.LocalizedMsgBox("Need To Configure a Stock Item first From: Setup -> Inventory Attributes -> Stock Type Defaults")
            Exit Sub
        Else
            Transfer_Gold_To_Stock()
        End If
    End Sub
    Private Sub RB_Main_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Main_Fund.CheckedChanged
        Check_Fund_Account()
    End Sub
    ''' <summary>
    ''' Both fund radio handlers share this method. Choosing the main fund hides the warehouse
    ''' picker and its balance labels, and any other state shows them.
    ''' </summary>
    Public Sub Check_Fund_Account()
        If RB_Main_Fund.Checked = True Then
            L_Current_Balance_Cheques.Visible = False
            L_Current_Balance_USd.Visible = False
            L_Warehouse.Visible = False
            CB_warehouse.Visible = False
        Else
            L_Current_Balance_Cheques.Visible = True
            L_Current_Balance_USd.Visible = True
            L_Warehouse.Visible = True
            CB_warehouse.Visible = True
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Warehouse_Fund.CheckedChanged
        Check_Fund_Account()
    End Sub

    Private Sub T_CA_Transfer_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CA_Transfer_Notes.KeyPress
        ' Character code 39 is the apostrophe, so the notes box silently drops that key and
        ' accepts every other one.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False



        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Adding the summary page and removing the cheques page keeps just one of the two pages in
        ' the tab control.
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Cheques_Bank)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    ''' <summary>
    ''' Reuses the cheques page as a "Cash to Account" page. It copies the safe and cashier USD
    ''' balances in, relabels the options and sets Source to "Cash" before swapping out the summary
    ''' page.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        TC_Funds.Controls.Add(TP_Cheques_Bank)
        TP_Cheques_Bank.Show()
        T_CA_Safe_Balance.Text = T_Safe_Usd_Balance.Text
        T_CA_Cashier_Balance.Text = T_Cashier_Balance_USD.Text
        TP_Cheques_Bank.Text = "Cash to Account"
        Source = "Cash"
        RB_CA_Safe.Text = "Safe Cash Balance"
        RB_CA_Cashier.Text = "Cashier Cash Balance"
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Cheques_Bank)

    End Sub


    Private Sub T_Safe_Gold_Balance_22K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_22K.KeyPress
        ' Swallows every key press, so this balance box cannot be edited from the keyboard.
        e.Handled = True

    End Sub

    Private Sub T_Safe_Gold_Balance_995_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_Main.KeyPress
        e.Handled = True

    End Sub

    Private Sub Add_Statement_Parameters(Balance_Before As String, Balance_After As String, Action As String)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@WH_ID", WH_ID)
        cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
        cmd.Parameters.AddWithValue("@Amount", T_Transfer_Amount.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@Action", Action)
        cmd.Parameters.AddWithValue("@Notes", T_Notes_Transfer.Text)
    End Sub

    Public Sub Transfer_Between_Warehouses()

        If T_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' One timestamp is taken before any write, so the source and destination statement lines
        ' carry the same entry date.
        Transfer_Date = Now
        If CB_Warehouse_From.Text = "" Or CB_Warehouse_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Warehouse / Branch is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Notes_Transfer.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer Note is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Both names must match an active warehouse before anything is written.
        For Each Warehouse As String In {CB_Warehouse_From.Text, CB_Warehouse_To.Text}
            If Not Warehouse_Is_Active(Warehouse) Then
                Cls_Other_Functions.LocalizedMsgBox("Warehouse / Branch is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
        Next
        'withdraw first
        sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary
                from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_From.Text)
        adp = New SqlDataAdapter(cmd)
        Dim i3 As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(i3)
        Finally
            con.Close()
        End Try
        ' Before and After start equal, so the update below writes the untouched accounts back
        ' unchanged and only the one being transferred moves.
        WH_ID = i3.Rows(0).ItemArray(0)
        WH_Account_USD_Before = i3.Rows(0).ItemArray(1)
        WH_Account_Cheques_Before = i3.Rows(0).ItemArray(2)
        WH_Account_Sec_Before = i3.Rows(0).ItemArray(3)
        WH_Account_USD_After = i3.Rows(0).ItemArray(1)
        WH_Account_Cheques_After = i3.Rows(0).ItemArray(2)
        WH_Account_Sec_After = i3.Rows(0).ItemArray(3)


        ' Any state other than the money option goes to the cheque account here. The statement
        ' inserts further down, though, need one of the two radios to be checked.
        If RB_Transfer_Money_Warehouses.Checked Then
            If CB_Secondary_Currency.Checked = False Then
                ' Example: a source USD balance of 1000 and an amount of 250 give an After of
                ' "750", stored as a string.
                WH_Account_USD_After = CStr(CDbl(WH_Account_USD_Before) - CDbl(T_Transfer_Amount.Text))
            Else
                WH_Account_Sec_After = CStr(CDbl(WH_Account_Sec_Before) - CDbl(T_Transfer_Amount.Text))
            End If
        Else
            WH_Account_Cheques_After = CStr(CDbl(WH_Account_Cheques_Before) - CDbl(T_Transfer_Amount.Text))
        End If
        ' All three balance columns are written each time, using the After values worked out
        ' above. This update and every insert that follows is committed on its own, with no
        ' enclosing transaction.
        sql = "Update Setup_Warehouses set Account_USD=@Account_USD, 
                    Account_Secondary=@Account_Secondary,
                Account_Cheques=@Account_Cheques where Id=@ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
        cmd.Parameters.AddWithValue("@Account_Secondary", WH_Account_Sec_After)
        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
        cmd.Parameters.AddWithValue("@ID", WH_ID)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        If RB_Transfer_Money_Warehouses.Checked Then
            If CB_Secondary_Currency.Checked = False Then
                ' The source side puts the amount in Credit and '0' in Debit. The account label is
                ' MONEY or MONEY SECONDARY, matching the currency checkbox.
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Warehouse',@Action,N'MONEY',@Notes,'1')"
            Else
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Warehouse',@Action,N'MONEY SECONDARY',@Notes,'1')"
            End If


            cmd = New SqlCommand(sql, con)
            ' The before and after pair passed here is taken from the same currency the arithmetic
            ' above changed, so the statement matches the account that moved.
            Add_Statement_Parameters(If(CB_Secondary_Currency.Checked, WH_Account_Sec_Before, WH_Account_USD_Before), If(CB_Secondary_Currency.Checked, WH_Account_Sec_After, WH_Account_USD_After), "Transfer Money from " & CB_Warehouse_From.Text & " to " & CB_Warehouse_To.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        ElseIf RB_Transfer_Cheques_Warehouses.Checked Then
            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,'0',@Amount,@Balance_Before,@Balance_After,'Warehouse',@Action,N'CHEQUES',@Notes,'1')"

            cmd = New SqlCommand(sql, con)
            Add_Statement_Parameters(WH_Account_Cheques_Before, WH_Account_Cheques_After, "Transfer Cheques from " & CB_Warehouse_From.Text & " to " & CB_Warehouse_To.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' The destination warehouse row is loaded into the same shared fields, replacing the
        ' source values and WH_ID, so the destination statement lines refer to it.
        sql = "Select ID, Account_USD,Account_Cheques,Account_Secondary from Setup_Warehouses where Warehouse=@Warehouse and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_To.Text)
        adp = New SqlDataAdapter(cmd)
        Dim i1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(i1)
        con.Close()
        WH_ID = i1.Rows(0).ItemArray(0)
        WH_Account_USD_Before = i1.Rows(0).ItemArray(1)
        WH_Account_Cheques_Before = i1.Rows(0).ItemArray(2)
        WH_Account_Sec_Before = i1.Rows(0).ItemArray(3)
        WH_Account_USD_After = i1.Rows(0).ItemArray(1)
        WH_Account_Cheques_After = i1.Rows(0).ItemArray(2)
        WH_Account_Sec_After = i1.Rows(0).ItemArray(3)
        If RB_Transfer_Money_Warehouses.Checked Then
            If CB_Secondary_Currency.Checked = False Then
                ' Example: a destination USD balance of 400 plus an amount of 250 gives "650". The
                ' same amount leaves one warehouse and enters the other.
                WH_Account_USD_After = CStr(CDbl(WH_Account_USD_Before) + CDbl(T_Transfer_Amount.Text))
            Else
                WH_Account_Sec_After = CStr(CDbl(WH_Account_Sec_Before) + CDbl(T_Transfer_Amount.Text))
            End If
        Else
            WH_Account_Cheques_After = CStr(CDbl(WH_Account_Cheques_Before) + CDbl(T_Transfer_Amount.Text))
        End If
        sql = "Update Setup_Warehouses set Account_USD=@Account_USD, 
                    Account_Secondary=@Account_Secondary,
                Account_Cheques=@Account_Cheques where Id=@ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_USD", WH_Account_USD_After)
        cmd.Parameters.AddWithValue("@Account_Secondary", WH_Account_Sec_After)
        cmd.Parameters.AddWithValue("@Account_Cheques", WH_Account_Cheques_After)
        cmd.Parameters.AddWithValue("@ID", WH_ID)

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        If RB_Transfer_Money_Warehouses.Checked Then
            If CB_Secondary_Currency.Checked = False Then

                ' The destination side mirrors the source line, with the amount in Debit and '0'
                ' in Credit.
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Warehouse',@Action,N'MONEY',@Notes,'1')"
            Else
                sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Warehouse',@Action,N'MONEY SECONDARY',@Notes,'1')"
            End If

            cmd = New SqlCommand(sql, con)
            Add_Statement_Parameters(If(CB_Secondary_Currency.Checked, WH_Account_Sec_Before, WH_Account_USD_Before), If(CB_Secondary_Currency.Checked, WH_Account_Sec_After, WH_Account_USD_After), "Transfer Money from " & CB_Warehouse_From.Text & " to " & CB_Warehouse_To.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        ElseIf RB_Transfer_Cheques_Warehouses.Checked Then
            sql = " Insert Into Warehouse_Fund_Statement (Employee,WH_ID, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@WH_ID,@Name,@Entry_date,@Amount,'0',@Balance_Before,@Balance_After,'Warehouse',@Action,N'CHEQUES',@Notes,'1')"

            cmd = New SqlCommand(sql, con)
            Add_Statement_Parameters(WH_Account_Cheques_Before, WH_Account_Cheques_After, "Transfer Cheques from " & CB_Warehouse_From.Text & " to " & CB_Warehouse_To.Text)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Adjusted", MsgBoxStyle.Information, "")
        ' The summary is reloaded so it shows the new balances.
        Load_Summary()
        ' Clearing both options means the next transfer needs a fresh choice between money and
        ' cheques.
        RB_Transfer_Cheques_Warehouses.Checked = False
        RB_Transfer_Money_Warehouses.Checked = False

    End Sub

End Class
