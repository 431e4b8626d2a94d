' Records gold movements in grams between supplier/employee accounts and the safe. Button21 adds
' the chosen amount to the 18K or 995 safe balance box, saves a snapshot of every fund box as a
' new funds row and writes a Fund_Statement line. It then credits supplier 1 through
' Move_Supplier_Gold. Button22 moves the 995 amount from supplier 2 to supplier 1 with two
' Move_Supplier_Gold calls of opposite sign. Both handlers set Transfer_Date before those calls,
' so the statement rows share a timestamp, and then print, clear the inputs and reload the
' summary.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Production_Dashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplier / employee 1 gives back gold to the safe: the reverse of B_TF_Safe_Supp1.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        If S_ID1 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier / Employee 1 Selection is mandatory")
        ElseIf T_TF_Transfer_Amount_18K.Text = "" And RB_TF_18.Checked = True Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 18K Amount is mandatory")
        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")
        Else
            Transfer_Date = Now()
            ' An empty 18K box becomes "0" before any amount is read from it.
            If T_TF_Transfer_Amount_18K.Text = "" Then T_TF_Transfer_Amount_18K.Text = "0"
            ' Box and Amount follow the same radio choice, so the amount is added to the balance
            ' of its own purity.
            Dim Box As TextBox = If(RB_TF_18.Checked, T_Safe_Gold_Balance_18K, T_Safe_Gold_Balance_995)
            Dim Amount As String = If(RB_TF_18.Checked, T_TF_Transfer_Amount_18K.Text, T_TF_Transfer_Amount.Text)
            ' Safe_Gold keeps the old text for balance_before. Val turns an empty box into 0,
            ' while CDbl throws on non-numeric amount text. For example, 100 + 12.5 puts "112.5"
            ' back into the box.
            Safe_Gold = Box.Text
            Box.Text = CDbl(Val(Box.Text)) + CDbl(Amount)
            ' The box was updated above, so this row stores the new balance together with the
            ' current text of all the other fund boxes, as a full snapshot rather than a change.
            sql = "Insert into funds(Safe_Usd,Safe_Secondary,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_22K,Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Secondary,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_22K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Safe_Usd", T_Safe_Usd_Balance.Text)
            cmd.Parameters.AddWithValue("@Safe_Secondary", T_Safe_Secondary_Balance.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_18K", T_Safe_Gold_Balance_18K.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_21K", T_Safe_Gold_Balance_21K.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_14K", T_Safe_Gold_Balance_14K.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_24K", T_Safe_Gold_Balance_24K.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_22K", T_Safe_Gold_Balance_22K.Text)
            cmd.Parameters.AddWithValue("@Safe_Gold_995", T_Safe_Gold_Balance_995.Text)
            cmd.Parameters.AddWithValue("@Cashier_Usd", T_Cashier_Balance_USD.Text)
            cmd.Parameters.AddWithValue("@Safe_Cheques", T_Safe_Cheque_Balance.Text)
            cmd.Parameters.AddWithValue("@Cashier_Cheques", T_Cashier_Cheque_Balance.Text)
            cmd.Parameters.AddWithValue("@Last_modified", Transfer_Date)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open() : cmd.ExecuteNonQuery() : con.Close()
            ' The safe side is logged as a debit of Amount with credit '0' and Priority '1'. The
            ' before and after values come from Safe_Gold and Box.
            sql = " Insert Into Fund_Statement (Employee,Name,Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Employee,@Name,@Entry_date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp to Safe',@Account,@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Name", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
            cmd.Parameters.AddWithValue("@Debit", Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold)
            cmd.Parameters.AddWithValue("@Balance_After", Box.Text)
            cmd.Parameters.AddWithValue("@Account", If(RB_TF_18.Checked, "GOLD 18K", "GOLD 995"))
            cmd.Parameters.AddWithValue("@Notes", "Spp:" & T_Supplier1.Text & " - " & CB_Description.Text)
            con.Open() : cmd.ExecuteNonQuery() : con.Close()
            ' The supplier side always receives the 995 field's value. A positive value becomes a
            ' credit in grams for supplier 1.
            Move_Supplier_Gold(S_ID1, CDbl(T_TF_Transfer_Amount.Text), "Transfer To Safe")
            Funds_Transfer_Source = T_Supplier1.Text
            Funds_Transfer_Target = If(RB_TF_18.Checked, "Safe 18K", "Safe 995K")
            Print_Fund_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
            CB_Description.Text = ""
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()
            Load_Summary()
        End If
    End Sub

    ''' <summary>
    ''' Supplier / employee 1 gives the 995 amount of gold to supplier / employee 2.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        If S_ID1 = "" Or S_ID2 = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier / Employee 1 and 2 Selection is mandatory")
        ElseIf T_TF_Transfer_Amount.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Transfer 995 Amount is mandatory")
        Else
            Transfer_Date = Now()
            ' Supplier 1 gets +amount (credit, balance up) and supplier 2 gets -amount (debit,
            ' balance down). If the second call throws, the first call's rows are already written.
            Move_Supplier_Gold(S_ID1, CDbl(T_TF_Transfer_Amount.Text), "Transfer To " & T_Supplier2.Text)
            Move_Supplier_Gold(S_ID2, -CDbl(T_TF_Transfer_Amount.Text), "Transfer From " & T_Supplier1.Text)
            Funds_Transfer_Source = T_Supplier1.Text
            Funds_Transfer_Target = T_Supplier2.Text
            If T_TF_Transfer_Amount_18K.Text = "" Then T_TF_Transfer_Amount_18K.Text = "0"
            Print_Fund_Transfer()
            Cls_Other_Functions.LocalizedMsgBox("Amount Successfully Transferred", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "")
            CB_Description.Text = ""
            T_TF_Transfer_Amount.Clear()
            T_TF_Transfer_Amount_18K.Clear()
            Load_Summary()
        End If
    End Sub

    ''' <summary>
    ''' Adds Grams to the supplier's gold balance (gold the supplier hands over), with its supplier
    ''' statement line and production transaction; a negative amount is gold the supplier takes.
    ''' </summary>
    Private Sub Move_Supplier_Gold(S_ID As String, Grams As Double, Reference As String)
        ' Rows(0) throws when no supplier has this ID.
        cmd = New SqlCommand("Select Account_Balance, Account_Balance_Gold From Suppliers where id=@ID", con)
        cmd.Parameters.AddWithValue("@ID", S_ID)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        adp.Fill(DT)
        ' The dollar balance is passed as both before and after, so this statement line never
        ' changes it.
        Dim Money As String = DT.Rows(0)("Account_Balance").ToString
        ' A null gold balance reads as empty text, which Val turns into 0.
        Dim Gold_Before As Double = Val(DT.Rows(0)("Account_Balance_Gold").ToString)
        sql = " Insert Into Supplier_Statement (Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_date,'0','0',@Money,@Money,@Debit_Grams,@Credit_Grams,@Gold_Before,@Gold_After,@Reference,@S_ID,'','3')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", CB_Description.Text)
        cmd.Parameters.AddWithValue("@Entry_date", Transfer_Date)
        cmd.Parameters.AddWithValue("@Money", Money)
        ' The sign of Grams decides the column. For example, -5 gives debit 5, credit 0 and after
        ' = before - 5, while +5 gives credit 5.
        cmd.Parameters.AddWithValue("@Debit_Grams", CStr(If(Grams < 0, -Grams, 0)))
        cmd.Parameters.AddWithValue("@Credit_Grams", CStr(If(Grams > 0, Grams, 0)))
        cmd.Parameters.AddWithValue("@Gold_Before", CStr(Gold_Before))
        cmd.Parameters.AddWithValue("@Gold_After", CStr(Gold_Before + Grams))
        cmd.Parameters.AddWithValue("@Reference", Reference)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        con.Open() : cmd.ExecuteNonQuery() : con.Close()
        ' In mirrors the statement debit and Out mirrors the credit. Entry_date here is a fresh
        ' Now() as text, not Transfer_Date.
        sql = " Insert Into Production_Transactions (Operation_Day,S_ID,Entry_date,Description,[In],Out,Delete_Flag) values (@Operation_Day,@S_ID,@Entry_date,@Description,@In,@Out,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@Entry_date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Description", CB_Description.Text)
        cmd.Parameters.AddWithValue("@In", CStr(If(Grams < 0, -Grams, 0)))
        cmd.Parameters.AddWithValue("@Out", CStr(If(Grams > 0, Grams, 0)))
        con.Open() : cmd.ExecuteNonQuery() : con.Close()
        ' The balance is written last, from the value read at the start. The three writes are
        ' separate commands with no transaction, so a failure here leaves the statement and
        ' transaction rows without the balance change.
        cmd = New SqlCommand("Update Suppliers set account_balance_Gold=@Gold_Amount where id=@ID", con)
        cmd.Parameters.AddWithValue("@Gold_Amount", CStr(Gold_Before + Grams))
        cmd.Parameters.AddWithValue("@ID", S_ID)
        con.Open() : cmd.ExecuteNonQuery() : con.Close()
    End Sub
End Class
