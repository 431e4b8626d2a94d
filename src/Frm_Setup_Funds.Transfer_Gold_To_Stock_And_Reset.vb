' Event handlers and routines on the funds setup form that swap tab pages, filter keystrokes, look
' up account and warehouse rows, and post gold balance changes to the database. Reset_Gold_Account
' zeroes one gold grade and Transfer_Gold_To_Stock subtracts an entered weight from one grade.
' Both first insert a new funds row holding every balance box on the form, then a Fund_Statement
' line with the before and after values. Between these steps they share the form-level sql, cmd,
' con and Safe_Gold. The transfer then adds the weight to the warehouse's barcode row in
' Inventory, reads the new totals back and writes them to inventory_Audit_log. CB_Stock_Type
' selects the grade throughout, and each database step opens and closes con itself.
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Marking every key press as handled discards all typed characters, so the 24K safe balance
    ''' box changes only when code assigns its Text, as the reset and transfer routines do.
    ''' </summary>
    Private Sub T_Safe_Gold_Balance_24K_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Safe_Gold_Balance_24K.KeyPress
        e.Handled = True
    End Sub


    Private Sub TP_Transfers_Click(sender As Object, e As EventArgs) Handles TP_Transfers.Click

    End Sub

    ''' <summary>
    ''' This handler is attached to RB_Safe_Cashier_USD despite its name; like the other radio
    ''' handlers below, it only re-runs Check_RB.
    ''' </summary>
    Private Sub RB_Stock_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe_Cashier_USD.CheckedChanged
        Check_RB()
    End Sub

    ''' <summary>
    ''' Opens the shared cheques/bank page in cheque mode. It copies the safe and cashier cheque
    ''' balances into the page's two balance boxes and relabels the page and its radio buttons, so
    ''' whatever captions and values the page showed before are overwritten.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        TC_Funds.Controls.Add(TP_Cheques_Bank)
        TP_Cheques_Bank.Show()
        T_CA_Safe_Balance.Text = T_Safe_Cheque_Balance.Text
        T_CA_Cashier_Balance.Text = T_Cashier_Cheque_Balance.Text
        TP_Cheques_Bank.Text = "Cheques to Account"
        Source = "Cheque"
        RB_CA_Safe.Text = "Safe Cheque Balance"
        RB_CA_Cashier.Text = "Cashier Cheque Balance"
        ' The summary page is removed after the cheques page is added, so the cheques page takes
        ' its place in the strip; SelectTab then brings it to the front.
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Cheques_Bank)
    End Sub

    ''' <summary>
    ''' Only backspace (character code 8) gets through, so an account cannot be typed and must be
    ''' picked from the list, while backspace can still clear the text.
    ''' </summary>
    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Looks up the chosen account's ID and balance and keeps them as strings in A_ID and
    ''' A_Balance.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try

            ' delete_flag '0' restricts the lookup to accounts not marked deleted.
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt1 As DataTable = New DataTable
            ' Fill leaves the connection in the state it found it, so opening it here makes the
            ' explicit Close below necessary.
            con.Open()
            ' This runs the select once without reading it; the rows used come only from the Fill
            ' that follows.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)

            con.Close()

            ' The values are read back through the DG_Temp grid, where column 0 is ID and column 1
            ' is Balance, following the select order.
            DG_Temp.DataSource = dt1
            A_ID = DG_Temp.Item(0, 0).Value.ToString
            A_Balance = DG_Temp.Item(1, 0).Value.ToString
        Catch
            A_ID = ""
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen warehouse's ID and its USD and cheque balances. Unlike the account lookup
    ''' it has no Try, so a database error is not caught here.
    ''' </summary>
    Private Sub CB_warehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_warehouse.SelectedIndexChanged
        sql = "Select ID, Account_USD,Account_Cheques from Setup_Warehouses where 
            Warehouse=@Warehouse and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_warehouse.Text)
        adp = New SqlDataAdapter(cmd)

        Dim dt1 As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)

        con.Close()
        ' With no matching warehouse, WH_ID and both labels keep what they held before.
        If dt1.Rows.Count > 0 Then
            WH_ID = dt1.Rows(0).ItemArray(0)
            ' ItemArray indices follow the select list: 0 is ID, 1 is Account_USD and 2 is
            ' Account_Cheques. The currency name in the label comes from
            ' Frm_Main.Main_Currency_Label.
            L_Current_Balance_USd.Text = "Current Balance " & Frm_Main.Main_Currency_Label & ": " & dt1.Rows(0).ItemArray(1).ToString
            L_Current_Balance_Cheques.Text = "Current Balance CHEQUES: " & dt1.Rows(0).ItemArray(2).ToString
        End If
    End Sub

    Private Sub RB_Cashier_Safe_USD_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier_Safe_USD.CheckedChanged
        Check_RB()
    End Sub

    Private Sub RB_Safe_Cashier_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe_Cashier_Cheque.CheckedChanged
        Check_RB()
    End Sub

    Private Sub RB_Cashier_Safe_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier_Safe_Cheque.CheckedChanged
        Check_RB()
    End Sub

    ''' <summary>
    ''' Only this option and the cheque warehouse transfer below make Check_RB show the warehouse
    ''' panel.
    ''' </summary>
    Private Sub RB_Transfer_Money_Warehouses_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Transfer_Money_Warehouses.CheckedChanged
        Check_RB()
    End Sub

    Private Sub RB_Transfer_Cheques_Warehouses_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Transfer_Cheques_Warehouses.CheckedChanged
        Check_RB()
    End Sub
    ''' <summary>
    ''' Shows the warehouse transfer panel only while one of the two warehouse transfer options is
    ''' checked. Otherwise it hides the panel and blanks both warehouse pickers, so an earlier
    ''' choice is not still selected when the panel reappears. A switch between radio buttons fires
    ''' CheckedChanged on both the old and the new button, so this runs twice per switch; that does
    ''' no harm because it only sets state.
    ''' </summary>
    Sub Check_RB()
        If RB_Transfer_Money_Warehouses.Checked Or RB_Transfer_Cheques_Warehouses.Checked Then
            P_Warehouse_Transfers.Visible = True
        Else
            P_Warehouse_Transfers.Visible = False
            CB_Warehouse_From.Text = ""
            CB_Warehouse_To.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace (8) and period (46), and blocks a second period. For example,
    ''' typing "." into "12.5" finds IndexOf(".") = 2, which is greater than -1, so the key is
    ''' discarded; every other character is discarded as well.
    ''' </summary>
    Private Sub T_CA_Transfer_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CA_Transfer_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CA_Transfer_Amount.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        Else
            e.Handled = True
            Exit Sub
        End If

    End Sub

    Private Sub TP_Gold_Stock_Update_Click(sender As Object, e As EventArgs) Handles TP_Gold_Stock_Update.Click

    End Sub

    ''' <summary>
    ''' Swaps the summary page for the gold stock update page by adding one and removing the other,
    ''' so only one of the pair is in the tab strip at a time.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        TC_Funds.Controls.Add(TP_Gold_Stock_Update)
        TP_Gold_Stock_Update.Show()
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Gold_Stock_Update)
    End Sub

    ''' <summary>
    ''' Does the reverse of Button1: it brings the summary page back and takes the gold stock update
    ''' page out of the strip.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        TC_Funds.Controls.Add(TP_Summary)
        TP_Summary.Show()
        TC_Funds.Controls.Remove(TP_Gold_Stock_Update)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' The grade is set first because Reset_Gold_Account chooses the balance box, the statement
    ''' account and the credit box purely from CB_Stock_Type's text.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        CB_Stock_Type.Text = "18K"
        Reset_Gold_Account()
    End Sub
    ''' <summary>
    ''' Zeroes the safe balance of the grade named in CB_Stock_Type and records the change twice:
    ''' first as a new funds row taken from every balance box, then as a Fund_Statement line.
    ''' </summary>
    Sub Reset_Gold_Account()
        Refresh_Accounts()
        ' Reading Now once gives the funds row and the statement line the same timestamp.
        Transfer_Date = Now
        ' Safe_Gold keeps the old balance text for the statement's balance_before, and then the
        ' box is set to "0" so the funds insert reads the zeroed value. For example, a 21K balance
        ' of "350" leaves Safe_Gold as "350" and the box as "0".
        If CB_Stock_Type.Text = "18K" Then
            Safe_Gold = T_Safe_Gold_Balance_18K.Text
            T_Safe_Gold_Balance_18K.Text = "0"
        ElseIf CB_Stock_Type.Text = "21K" Then
            Safe_Gold = T_Safe_Gold_Balance_21K.Text
            T_Safe_Gold_Balance_21K.Text = "0"
        ElseIf CB_Stock_Type.Text = "14K" Then
            Safe_Gold = T_Safe_Gold_Balance_14K.Text
            T_Safe_Gold_Balance_14K.Text = "0"
        ElseIf CB_Stock_Type.Text = "24K" Then
            Safe_Gold = T_Safe_Gold_Balance_24K.Text
            T_Safe_Gold_Balance_24K.Text = "0"
        ElseIf CB_Stock_Type.Text = "22K" Then
            Safe_Gold = T_Safe_Gold_Balance_22K.Text
            T_Safe_Gold_Balance_22K.Text = "0"
        ElseIf CB_Stock_Type.Text = "995" Then
            Safe_Gold = T_Safe_Gold_Balance_Main.Text
            T_Safe_Gold_Balance_Main.Text = "0"
        ElseIf CB_Stock_Type.Text <> "" Then
            Safe_Gold = T_Safe_Gold_Balance_Main.Text
            T_Safe_Gold_Balance_Main.Text = "0"
        End If
        ' A new funds row is inserted rather than the last one updated. Each box is sent as text,
        ' so untouched grades repeat their current values and only the reset grade shows 0.
        sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Gold_18K,@Gold_21K,
      @Gold_14K,@Gold_24K,@Gold_22K,
      @Gold_995,@Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Safe_Usd", T_Safe_Usd_Balance.Text)
        cmd.Parameters.AddWithValue("@Safe_Secondary", T_Safe_Secondary_Balance.Text)
        cmd.Parameters.AddWithValue("@Gold_18K", T_Safe_Gold_Balance_18K.Text)
        cmd.Parameters.AddWithValue("@Gold_21K", T_Safe_Gold_Balance_21K.Text)
        cmd.Parameters.AddWithValue("@Gold_14K", T_Safe_Gold_Balance_14K.Text)
        cmd.Parameters.AddWithValue("@Gold_24K", T_Safe_Gold_Balance_24K.Text)
        cmd.Parameters.AddWithValue("@Gold_22K", T_Safe_Gold_Balance_22K.Text)
        cmd.Parameters.AddWithValue("@Gold_995", T_Safe_Gold_Balance_Main.Text)
        cmd.Parameters.AddWithValue("@Cashier_Usd", T_Cashier_Balance_USD.Text)
        cmd.Parameters.AddWithValue("@Safe_Cheques", T_Safe_Cheque_Balance.Text)
        cmd.Parameters.AddWithValue("@Cashier_Cheques", T_Cashier_Cheque_Balance.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", Transfer_Date)
        cmd.Parameters.AddWithValue("@Modified_By", UCase(Frm_Login.T_USER.Text))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '=============================================
        If CB_Stock_Type.Text = "18K" Then
            ' Debit is fixed at '0'. The credit comes from the matching T_SU box and balance_after
            ' from the now zeroed grade box, while Source, Action and Notes are fixed reset text.
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 18K','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_18.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_18K.Text)
        ElseIf CB_Stock_Type.Text = "21K" Then
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 21K','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_21.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_21K.Text)
        ElseIf CB_Stock_Type.Text = "14K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 14K','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_14.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_14K.Text)
        ElseIf CB_Stock_Type.Text = "24K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 24K','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_24.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_24K.Text)
        ElseIf CB_Stock_Type.Text = "22K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 22K','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_22.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_22K.Text)
        ElseIf CB_Stock_Type.Text = "995" Then
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',N'GOLD 995','RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_995.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
        ElseIf CB_Stock_Type.Text <> "" Then
            ' The fallback uses the 995 credit and balance boxes but labels the account "GOLD "
            ' plus Frm_Main.Main_Gold_Fund_Type rather than a fixed grade name.
            sql = " Insert Into Fund_Statement ( Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','RESET ACCOUNT',@Account,'RESET ACCOUNT','2')"
            cmd.Parameters.AddWithValue("@Credit", T_SU_995.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Account", "GOLD " & Frm_Main.Main_Gold_Fund_Type)

        End If
        ' When CB_Stock_Type is empty no branch assigns sql, so it still holds the funds insert,
        ' and that text runs again here with the added parameters.
        cmd.CommandText = sql
        ' Employee is the login text as typed, while Name is the same text upper-cased.
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Name", UCase(Frm_Login.T_USER.Text))
        cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
        ' If(Safe_Gold, "") sends an empty string when Safe_Gold is Nothing.
        cmd.Parameters.AddWithValue("@Balance_Before", If(Safe_Gold, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Reset was successful")
        ' The grade is cleared after success, so every later operation must set it again.
        CB_Stock_Type.Text = ""
        Load_Summary()
    End Sub
    ''' <summary>
    ''' Moves an entered weight of one grade out of the safe and into that warehouse's stock. It
    ''' lowers the safe balance and writes the funds row and statement line as the reset does. It
    ''' then adds the weight to the grade's barcode row in Inventory and logs the resulting
    ''' inventory totals.
    ''' </summary>
    Sub Transfer_Gold_To_Stock()
        Refresh_Accounts()
        Transfer_Date = Now
        ' The new balance is the old one minus the transfer weight, written back as text: a 14K
        ' balance of "120.5" with T_TR_14 at "20" becomes "100.5". CDbl throws on an empty or
        ' non-numeric box here, before any row is written.
        If CB_Stock_Type.Text = "18K" Then
            Safe_Gold = T_Safe_Gold_Balance_18K.Text
            T_Safe_Gold_Balance_18K.Text = CDbl(Safe_Gold) - CDbl(T_TR_18.Text)
        ElseIf CB_Stock_Type.Text = "21K" Then
            Safe_Gold = T_Safe_Gold_Balance_21K.Text
            T_Safe_Gold_Balance_21K.Text = CDbl(Safe_Gold) - CDbl(T_TR_21.Text)
        ElseIf CB_Stock_Type.Text = "14K" Then
            Safe_Gold = T_Safe_Gold_Balance_14K.Text
            T_Safe_Gold_Balance_14K.Text = CDbl(Safe_Gold) - CDbl(T_TR_14.Text)
        ElseIf CB_Stock_Type.Text = "24K" Then
            Safe_Gold = T_Safe_Gold_Balance_24K.Text
            T_Safe_Gold_Balance_24K.Text = CDbl(Safe_Gold) - CDbl(T_TR_24.Text)
        ElseIf CB_Stock_Type.Text = "22K" Then
            Safe_Gold = T_Safe_Gold_Balance_22K.Text
            T_Safe_Gold_Balance_22K.Text = CDbl(Safe_Gold) - CDbl(T_TR_22.Text)
        ElseIf CB_Stock_Type.Text = "995" Then
            Safe_Gold = T_Safe_Gold_Balance_Main.Text
            T_Safe_Gold_Balance_Main.Text = CDbl(Safe_Gold) - CDbl(T_TR_995.Text)
        ElseIf CB_Stock_Type.Text <> "" Then
            Safe_Gold = T_Safe_Gold_Balance_Main.Text
            T_Safe_Gold_Balance_Main.Text = CDbl(Safe_Gold) - CDbl(T_TR_995.Text)
        End If
        sql = "Insert into funds(Safe_Usd, Safe_Secondary,Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,
            Safe_Gold_22K, Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Gold_18K,@Gold_21K,
      @Gold_14K,@Gold_24K,@Gold_22K,
      @Gold_995,@Cashier_Usd,@Safe_Cheques,
      @Cashier_Cheques,@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Safe_Usd", T_Safe_Usd_Balance.Text)
        cmd.Parameters.AddWithValue("@Safe_Secondary", T_Safe_Secondary_Balance.Text)
        cmd.Parameters.AddWithValue("@Gold_18K", T_Safe_Gold_Balance_18K.Text)
        cmd.Parameters.AddWithValue("@Gold_21K", T_Safe_Gold_Balance_21K.Text)
        cmd.Parameters.AddWithValue("@Gold_14K", T_Safe_Gold_Balance_14K.Text)
        cmd.Parameters.AddWithValue("@Gold_24K", T_Safe_Gold_Balance_24K.Text)
        cmd.Parameters.AddWithValue("@Gold_22K", T_Safe_Gold_Balance_22K.Text)
        cmd.Parameters.AddWithValue("@Gold_995", T_Safe_Gold_Balance_Main.Text)
        cmd.Parameters.AddWithValue("@Cashier_Usd", T_Cashier_Balance_USD.Text)
        cmd.Parameters.AddWithValue("@Safe_Cheques", T_Safe_Cheque_Balance.Text)
        cmd.Parameters.AddWithValue("@Cashier_Cheques", T_Cashier_Cheque_Balance.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", Transfer_Date)
        cmd.Parameters.AddWithValue("@Modified_By", UCase(Frm_Login.T_USER.Text))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '=============================================
        If CB_Stock_Type.Text = "18K" Then
            sql = " Insert Into Fund_Statement (Employee,Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 18K','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_18.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_18K.Text)
        ElseIf CB_Stock_Type.Text = "21K" Then
            sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 21K','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_21.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_21K.Text)
        ElseIf CB_Stock_Type.Text = "14K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 14K','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_14.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_14K.Text)
        ElseIf CB_Stock_Type.Text = "24K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 24K','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_24.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_24K.Text)
        ElseIf CB_Stock_Type.Text = "22K" Then
            sql = " Insert Into Fund_Statement (Employee,Name,  Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 22K','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_22.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_22K.Text)
        ElseIf CB_Stock_Type.Text = "995" Then
            sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',N'GOLD 995','Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_995.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
        ElseIf CB_Stock_Type.Text <> "" Then
            sql = " Insert Into Fund_Statement (Employee, Name, Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Transfer Gold Purchase to Stock',@Account,'Transfer Gold Purchase to Stock','2')"
            cmd.Parameters.AddWithValue("@Credit", T_TR_995.Text)
            cmd.Parameters.AddWithValue("@Balance_After", T_Safe_Gold_Balance_Main.Text)
            cmd.Parameters.AddWithValue("@Account", "GOLD " & Frm_Main.Main_Gold_Fund_Type)

        End If
        ' cmd is reused here in the same way as in the reset, and an empty type again leaves sql
        ' holding the funds insert.
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Name", UCase(Frm_Login.T_USER.Text))
        cmd.Parameters.AddWithValue("@Entry_Date", Transfer_Date)
        cmd.Parameters.AddWithValue("@Balance_Before", If(Safe_Gold, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'Update inventory

        sql = " Select Gold18K, Gold14K, Gold21K, Gold22K, Gold24K, Gold995
                    FROM     Gold_Account_Barcodes Where Warehouse=@Warehouse "
        ' Returns one barcode column per grade from Gold_Account_Barcodes for the warehouse in
        ' CB_Warehouse_Transfer; the value picked below is used as the Inventory barcode.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)

        con.Close()
        ' The column read matches the grade whose safe balance was reduced, and Weight comes from
        ' the same transfer box used as the credit, so stock gains the same weight that the safe
        ' lost.
        If CB_Stock_Type.Text = "18K" Then
            ' Every caller stops first when the warehouse has no row here, so Rows(0) exists.
            Barcode = dt1.Rows(0).Item("Gold18K").ToString
            Weight = T_TR_18.Text
        ElseIf CB_Stock_Type.Text = "21K" Then
            Barcode = dt1.Rows(0).Item("Gold21K").ToString
            Weight = T_TR_21.Text
        ElseIf CB_Stock_Type.Text = "14K" Then
            Barcode = dt1.Rows(0).Item("Gold14K").ToString
            Weight = T_TR_14.Text
        ElseIf CB_Stock_Type.Text = "24K" Then
            Barcode = dt1.Rows(0).Item("Gold24K").ToString
            Weight = T_TR_24.Text
        ElseIf CB_Stock_Type.Text = "22K" Then
            Barcode = dt1.Rows(0).Item("Gold22K").ToString
            Weight = T_TR_22.Text
        ElseIf CB_Stock_Type.Text = "995" Then
            Barcode = dt1.Rows(0).Item("Gold995").ToString
            Weight = T_TR_995.Text
        ElseIf CB_Stock_Type.Text <> "" Then
            Barcode = dt1.Rows(0).Item("Gold995").ToString
            Weight = T_TR_995.Text
        End If

        ' Adds one to QTY and the transfer weight to G_Weight_Gold on the undeleted row with that
        ' barcode in that warehouse. The 1 is joined into the text as '1' for SQL Server to
        ' convert, while the weight goes in as a parameter; if no row matches, nothing changes.
        sql = " Update Inventory set  QTY +='" & 1 & "',G_Weight_Gold +=@Weight  Where Barcode =@Barcode and delete_Flag='0'
                and warehouse= @Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Weight", If(Weight, ""))
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The totals are read back after the update, so the audit log records stock as it stands
        ' after this transfer. Rows(0) throws if no undeleted row matches.
        Dim dt As DataTable
        sql = " Select G_Weight_Gold,Qty From Inventory 
            where barcode =@Barcode and delete_Flag='0' 
             and warehouse= @Warehouse "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        adp = New SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)

        con.Close()
        Total_Weight = dt.Rows(0).Item("G_Weight_Gold").ToString
        Total_Qty = dt.Rows(0).Item("QTY").ToString

        'Audit log
        sql = "Insert into inventory_Audit_log (Warehouse,Employee,Remarks,Barcode, Description, Qty, G_Weight_Gold,Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Warehouse,@Employee,'Transfer Gold Purchase to Stock',@Barcode,'Bulk Gold Purchase','1',
                @Weight,@Entry_Date,'Inventory Add',
                @Total_Weight,@Total_Qty )"
        ' Each audit row records this single movement (Qty '1' and the transfer weight in
        ' G_Weight_Gold) next to the resulting totals in Weight_Gold and Stock_Qty.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse_Transfer.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Barcode", If(Barcode, ""))
        cmd.Parameters.AddWithValue("@Weight", If(Weight, ""))
        ' This is a fresh Now sent as a date value. It is not
        ' Transfer_Date, so it can differ slightly from the funds and statement time.
        cmd.Parameters.AddWithValue("@Entry_Date", Now)
        cmd.Parameters.AddWithValue("@Total_Weight", Total_Weight)
        cmd.Parameters.AddWithValue("@Total_Qty", Total_Qty)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Other_Functions.LocalizedMsgBox("Transfer was successful")
        ' On success the grade is cleared and all six transfer boxes are emptied, so the next
        ' transfer starts from blank amounts.
        CB_Stock_Type.Text = ""
        T_TR_14.Clear()
        T_TR_18.Clear()
        T_TR_21.Clear()
        T_TR_22.Clear()
        T_TR_24.Clear()
        T_TR_995.Clear()

        Load_Summary()
    End Sub

    ''' <summary>
    ''' Same pattern as Button11, for the 14K grade.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        CB_Stock_Type.Text = "14K"
        Reset_Gold_Account()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        CB_Stock_Type.Text = "21K"
        Reset_Gold_Account()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        CB_Stock_Type.Text = "22K"
        Reset_Gold_Account()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        CB_Stock_Type.Text = "24K"
        Reset_Gold_Account()
    End Sub

End Class
