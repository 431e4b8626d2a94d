' Records one manual debit or credit adjustment against a client (money or gold), a supplier
' (money or gold), an other account or a bank account. The user picks a type in CB_Type, opens the
' matching lookup form, then enters an amount, a reason and DR or CR. B_Saveandclose checks these
' inputs, then reads the current balance, writes the new balance to the owning table and appends a
' statement or history row. Last, it inserts the Adjustments header row that shares the new id. A
' successful save turns off the close prompt and closes the form; any failure rolls back every
' write and rethrows. Key filters limit what can be typed into the type, amount and reason boxes.
Imports System.Data.SqlClient
Public Class Frm_Operations_Adjustments_New
    ''' <summary>
    ''' One connection and command are shared by all steps. A save opens the connection once
    ''' and runs all of its steps in one transaction.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set to 1 only after a committed save, so FormClosing skips its Yes/No prompt; Load resets it
    ''' to 0.
    ''' </summary>
    Dim Skip_Close_Confirmation As Integer
    ''' <summary>
    ''' Debit and credit amounts for the Adjustments row: after the branch-specific writes, one of
    ''' them gets T_Amount.Text and the other "0", depending on RB_CR.
    ''' </summary>
    Dim DR As String
    Dim CR As String
    ''' <summary>
    ''' Category written to Adjustments.Ref, set inside the save branch to "Client", "Others", "Bank
    ''' Account" or "Supplier".
    ''' </summary>
    Public Ref As String
    ''' <summary>
    ''' Key of the chosen client, supplier, other account or bank account in every update and insert
    ''' of a save. This form never assigns it. An unset Nothing string compares equal to "" in VB,
    ''' so the save's mandatory checks catch it.
    ''' </summary>
    Public Ref_ID As String
    Public A_ID As String
    ''' <summary>
    ''' Balances are held as strings. CDbl, or VB's implicit string-to-Double conversion, does the
    ''' arithmetic and the result is stored back as text: "100" - "25.5" gives "74.5".
    ''' </summary>
    Public Balance_Before As String
    Public Balance_After As String
    ''' <summary>
    ''' Gold balances are kept apart from money balances: a gold adjustment changes only the gold
    ''' figure and a money adjustment only the money figure.
    ''' </summary>
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String


    ''' <summary>
    ''' Asks before every close unless a save has just committed, in which case the GoTo jumps
    ''' straight to the end.
    ''' </summary>
    Private Sub Frm_Operations_Adjustments_New_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Skip_Close_Confirmation = 1 Then GoTo Dont_Prompt_Close_Confirmation

        If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
        Else
            ' Any answer other than Yes cancels the close, including the Close() calls made by
            ' this form's buttons while the flag is 0.
            e.Cancel = True
            Exit Sub
        End If

Dont_Prompt_Close_Confirmation:
    End Sub

    ''' <summary>
    ''' Applies the main form's language, layout and hover texts, then builds the connection without
    ''' opening it; only the save opens it.
    ''' </summary>
    Private Sub Frm_Operations_Adjustments_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SwitchLanguage(Me, Frm_Main.Default_Language)
        Call LayoutConfigFromMain(Me)
        Call ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, read by index, so the order of
        ' entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Skip_Close_Confirmation = 0

    End Sub

    ''' <summary>
    ''' Every value is bound as a string, so SQL Server converts it to the column type. A Nothing
    ''' value becomes "" instead of raising an error.
    ''' </summary>
    Private Sub AddParameter(paramName As String, paramValue As String)
        cmd.Parameters.AddWithValue(paramName, If(paramValue, ""))
    End Sub

    Private Sub CB_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type.KeyPress
        ' Swallowing every key leaves the list as the only way to change the combo, so its text
        ' normally matches one of the item strings that the branches below compare against.
        e.Handled = True
    End Sub

    Private Sub T_Reason_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Reason.KeyPress
        ' Blocks the apostrophe, character 39, in the reason text; every other key passes.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount.KeyPress
        ' Allows digits, backspace (8) and the period (46) and drops every other key.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                ' A second period is rejected by checking the current text, so "12.5" cannot
                ' become "12.5.".
                If T_Amount.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Type.SelectedIndexChanged
        ' Each recognised type shows Panel1 and puts a prompt in T_Name. "Other Accounts - Money"
        ' shows the same supplier prompt text.
        If CB_Type.Text = "Client - Money" Then
            T_Name.Text = "Select Client"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Client - Gold" Then
            T_Name.Text = "Select Client"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Bank Account" Then
            T_Name.Text = "Select Account"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Supplier - Money" Or CB_Type.Text = "Supplier - Gold" Then
            T_Name.Text = "Select Supplier"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Other Accounts - Money" Then
            T_Name.Text = "Select Supplier"
            Panel1.Visible = True
        End If
    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

        Close()
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click
        ' An empty type stops here because the lookup to open depends on it. The money and gold
        ' variants of a client or supplier share one Receiver value, and bank accounts use a
        ' separate lookup form.
        If CB_Type.Text = "" Then
            LocalizedMsgBox("Select the Adjustment Type First", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Type.Text = "Client - Money" Or CB_Type.Text = "Client - Gold" Then
            Frm_LookUp.Receiver = "Client Adjustment"
            Frm_LookUp.Show()
        ElseIf CB_Type.Text = "Supplier - Money" Or CB_Type.Text = "Supplier - Gold" Then
            Frm_LookUp.Receiver = "Supplier Adjustment"
            Frm_LookUp.Show()
        ElseIf CB_Type.Text = "Other Accounts - Money" Then
            Frm_LookUp.Receiver = "Other Accounts Adjustment"
            Frm_LookUp.Show()
        ElseIf CB_Type.Text = "Bank Account" Then
            Frm_Lookup_Bank_Account.Receiver = "Adjustment"
            Frm_Lookup_Bank_Account.Show()
        End If
    End Sub

    Private Sub B_Saveandclose_Click(sender As Object, e As EventArgs) Handles B_Saveandclose.Click

        ' Checks run in order and the first failure shows a localized message and exits before the
        ' connection is opened, so nothing is written. The counterparty check applies only to the
        ' selected type, and the amount check only tests for empty text.
        If RB_CR.Checked = False And RB_DR.Checked = False Then
            LocalizedMsgBox("Debit Or Credit Type should be selected", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Type.Text = "" Then
            LocalizedMsgBox("Adjustment Type should be selected", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Amount.Text = "" Then
            LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Ref_ID = "" And (CB_Type.Text = "Client - Money" Or CB_Type.Text = "Client - Gold") Then
            LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Ref_ID = "" And (CB_Type.Text = "Supplier - Money" Or CB_Type.Text = "Supplier - Gold") Then
            LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Ref_ID = "" And CB_Type.Text = "Bank Account" Then
            LocalizedMsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf Ref_ID = "" And CB_Type.Text = "Other Accounts - Money" Then
            LocalizedMsgBox("Account is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Reason.Text = "" Then
            LocalizedMsgBox(" Adjustment Reason is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim tx As SqlTransaction = Nothing
        ' Opened outside the Try, so a failed Open has no transaction to roll back; once the
        ' connection is open, the Finally closes it whether the save commits or throws.
        con.Open()
        Try
        tx = con.BeginTransaction()
        ' The id is taken at save, under lock, so two forms opened together cannot save the same
        ' id. It is written as A_ID in Adjustments and as R_ID in the statement rows; on an empty
        ' table it is 1.
        cmd = New SqlCommand(" select max(A_ID) FROM Adjustments WITH (UPDLOCK, HOLDLOCK) ", con, tx)
        Dim Max_ID As Object = cmd.ExecuteScalar()
        ' The maximum is converted to Integer and incremented, then stored back as text: a maximum
        ' of 41 gives "42".
        If IsDBNull(Max_ID) Then A_ID = "1" Else A_ID = CInt(Max_ID.ToString) + 1


        If CB_Type.Text = "Client - Money" Or CB_Type.Text = "Client - Gold" Then
            sql = " Select account_balance,account_balance_Gold 
                from Clients where ID=@Ref_ID "
            ' The command is built without the transaction and gets it just before running.
            ' SqlClient refuses to execute a command on a connection with a pending local
            ' transaction unless cmd.Transaction is set.
            cmd = New SqlCommand(sql, con)
            AddParameter("@Ref_ID", Ref_ID)
            adp = New SqlDataAdapter(cmd)
            Dim ts As New DataTable
            cmd.Transaction = tx
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ts)
            ' Rows(0) requires the client to exist; if no row matches, the exception goes to the
            ' Catch, which rolls back. Both money and gold balances are read whichever variant is
            ' chosen.
            Balance_Before = ts.Rows(0).ItemArray(0)
            Balance_Before_Gold = ts.Rows(0).ItemArray(1)
            Ref = "Client"
            ' For clients a debit adds and a credit subtracts: a money balance of 100 and an
            ' amount of 30 give 130 for DR and 70 for CR.
            If RB_DR.Checked = True Then
                If CB_Type.Text = "Client - Money" Then
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                    sql = "Update Clients set Last_Transaction_Date=@Now,account_balance= @Balance_After where id= @Ref_ID"
                Else
                    Balance_After = CDbl(Balance_Before_Gold) + CDbl(T_Amount.Text)
                    sql = "Update Clients set Last_Transaction_Date=@Now,account_balance_Gold= @Balance_After where id= @Ref_ID"
                End If

                cmd = New SqlCommand(sql, con)
                ' Client writes stamp the clock at save time as text, while the other branches
                ' take their entry date from DTP_Entry_Date.
                AddParameter("@Now", CStr(Now))
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                If CB_Type.Text = "Client - Money" Then
                    ' Money rows fill Debit, Credit and the plain balance columns, and gold rows
                    ' fill the _Grams columns. The unused side of each pair gets '0', and R_ID
                    ' carries A_ID so the statement line points back to the adjustment.
                    sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority)" &
                   " values (@Reason,@Now,@Amount,'0',@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                Else
                    sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority)" &
                   " values (@Reason,@Now,@Amount,'0',@Balance_Before_Gold,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"

                End If
                cmd = New SqlCommand(sql, con)
                ' Both before-balance parameters are bound whichever insert text was chosen; the
                ' statement uses only the one it names.
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Now", CStr(Now))
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_Before_Gold", Balance_Before_Gold)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
            ElseIf RB_CR.Checked = True Then
                If CB_Type.Text = "Client - Money" Then
                    ' No CDbl here: the subtraction relies on VB converting both strings to
                    ' Double, and the result is converted back to a string.
                    Balance_After = Balance_Before - T_Amount.Text
                    sql = "Update Clients set Last_Transaction_Date=@Now,account_balance= @Balance_After where id= @Ref_ID"
                Else
                    Balance_After = Balance_Before_Gold - T_Amount.Text
                    sql = "Update Clients set Last_Transaction_Date=@Now,account_balance_Gold= @Balance_After where id= @Ref_ID"
                End If

                cmd = New SqlCommand(sql, con)
                AddParameter("@Now", CStr(Now))
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                If CB_Type.Text = "Client - Money" Then
                    sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority)" &
                   " values (@Reason,@Now,'0',@Amount,@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                Else
                    sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority)" &
                    " values (@Reason,@Now,'0',@Amount,@Balance_Before_Gold,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                End If
                cmd = New SqlCommand(sql, con)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Now", CStr(Now))
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_Before_Gold", Balance_Before_Gold)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
            End If


        ElseIf CB_Type.Text = "Other Accounts - Money" Then
            sql = " Select account_balance from Other_Accounts
                     where ID=@Ref_ID "

            cmd = New SqlCommand(sql, con)
            AddParameter("@Ref_ID", Ref_ID)
            adp = New SqlDataAdapter(cmd)
            Dim ds As New DataTable
            cmd.Transaction = tx
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            ' Other accounts have only a money balance. Here a debit subtracts and a credit adds,
            ' the opposite of clients: a balance of 500 and an amount of 120 give 380 for DR and
            ' 620 for CR.
            Balance_Before = ds.Rows(0).ItemArray(0)
            Ref = "Others"
            If RB_DR.Checked = True Then
                Balance_After = Balance_Before - T_Amount.Text
                sql = "Update Other_Accounts set account_balance= @Balance_After where id= @Ref_ID"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority)" &
                     " values (@Reason,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Reason", T_Reason.Text)
                ' The entry date is the picker's display text, so SQL Server must be able to parse
                ' it in that format.
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
            ElseIf RB_CR.Checked = True Then
                Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                sql = "Update Other_Accounts set account_balance= @Balance_After where id= @Ref_ID"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                sql = " Insert Into Other_Account_Statement (Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,Priority)" &
                    " values (@Reason,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()

            End If

        ElseIf CB_Type.Text = "Bank Account" Then
            ' Bank history rows also store the picked name from T_Name, the login user as Employee
            ' and its upper-case form as Modified_By; the warehouse column is left empty.
            Ref = "Bank Account"
            If RB_DR.Checked = True Then
                Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                sql = "Update Setup_Accounts set balance= @Balance_After where id= @Ref_ID"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                sql = " Insert Into Bank_History ( Name,Employee,warehouse, Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Modified_By ) " &
                      "values (@Name,@Employee,'',@Reason,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,@Ref_ID,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Name", T_Name.Text)
                AddParameter("@Employee", Frm_Login.T_USER.Text)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                AddParameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()


            ElseIf RB_CR.Checked = True Then
                Balance_After = Balance_Before - T_Amount.Text
                sql = "Update Setup_Accounts set balance= @Balance_After where id= @Ref_ID"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
                sql = " Insert Into Bank_History ( Name,Employee,warehouse,Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Modified_By) " &
                      "values (@Name,@Employee,'',@Reason,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,@Ref_ID,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                AddParameter("@Name", T_Name.Text)
                AddParameter("@Employee", Frm_Login.T_USER.Text)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                AddParameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()

            End If
        ElseIf CB_Type.Text = "Supplier - Money" Or CB_Type.Text = "Supplier - Gold" Then
            sql = "Select account_balance,Account_Balance_Gold
                from Suppliers where id=@Ref_ID"
            cmd = New SqlCommand(sql, con)
            AddParameter("@Ref_ID", Ref_ID)
            adp = New SqlDataAdapter(cmd)
            Dim sd As New DataTable
            cmd.Transaction = tx
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(sd)
            ' As with clients, the supplier must exist or Rows(0) throws and the whole save rolls
            ' back.
            Balance_Before = sd.Rows(0).ItemArray(0)
            Balance_Before_Gold = sd.Rows(0).ItemArray(1)
            Ref = "Supplier"
            ' Suppliers use the same sign rule as other accounts: a debit subtracts and a credit
            ' adds. Only the chosen currency's column is updated, and the other figure is copied
            ' to its after value, so a money DR of 500 on 2000 gives 1500 while gold stays as
            ' read.
            If RB_DR.Checked = True Then
                If CB_Type.Text = "Supplier - Money" Then
                    Balance_After = Balance_Before - T_Amount.Text
                    Balance_After_Gold = Balance_Before_Gold
                    sql = "Update Suppliers set account_balance= @Balance_After where id= @Ref_ID"

                Else
                    Balance_After = Balance_Before
                    Balance_After_Gold = Balance_Before_Gold - T_Amount.Text
                    sql = "Update Suppliers set account_balance_Gold= @Balance_After_Gold where id= @Ref_ID"
                End If

                cmd = New SqlCommand(sql, con)
                ' Both after values are bound because the chosen UPDATE names only one of them.
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Balance_After_Gold", Balance_After_Gold)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()

                If CB_Type.Text = "Supplier - Money" Then
                    ' Every supplier statement row writes both the dollar and the grams columns.
                    ' The amount goes to the debit or credit of the chosen currency, the other
                    ' currency's movement is '0', and its unchanged balance appears as both before
                    ' and after.
                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority)" &
                       " values (@Reason,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,N'0','0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                Else
                    sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority)" &
                   " values (@Reason,@Entry_Date,'0','0',@Balance_Before,@Balance_After,@Amount,'0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                End If

                cmd = New SqlCommand(sql, con)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Balance_Before_Gold", Balance_Before_Gold)
                AddParameter("@Balance_After_Gold", Balance_After_Gold)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()


            ElseIf RB_CR.Checked = True Then
                If CB_Type.Text = "Supplier - Money" Then
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                    Balance_After_Gold = Balance_Before_Gold
                    sql = "Update Suppliers set account_balance= @Balance_After where id= @Ref_ID"
                Else
                    Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Amount.Text)
                    Balance_After = Balance_Before
                    sql = "Update Suppliers set account_balance_Gold= @Balance_After_Gold where id= @Ref_ID"
                End If

                cmd = New SqlCommand(sql, con)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Balance_After_Gold", Balance_After_Gold)
                AddParameter("@Ref_ID", Ref_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()

                If CB_Type.Text = "Supplier - Money" Then
                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority)" &
                     " values (@Reason,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,N'0','0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                Else
                    sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority)" &
                     " values (@Reason,@Entry_Date,'0','0',@Balance_Before,@Balance_After,'0',@Amount,@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                End If


                cmd = New SqlCommand(sql, con)
                AddParameter("@Reason", T_Reason.Text)
                AddParameter("@Entry_Date", DTP_Entry_Date.Text)
                AddParameter("@Amount", T_Amount.Text)
                AddParameter("@Balance_Before", Balance_Before)
                AddParameter("@Balance_After", Balance_After)
                AddParameter("@Balance_Before_Gold", Balance_Before_Gold)
                AddParameter("@Balance_After_Gold", Balance_After_Gold)
                AddParameter("@Ref_ID", Ref_ID)
                AddParameter("@A_ID", A_ID)
                cmd.Transaction = tx
                cmd.ExecuteNonQuery()
            End If


        End If
        ' Decided after the branches and independent of the type: a CR save gives CR = amount and
        ' DR = "0", and anything else, which validation limits to DR, gives the reverse.
        If RB_CR.Checked = True Then
            CR = T_Amount.Text
            DR = "0"
        Else
            CR = "0"
            DR = T_Amount.Text

        End If
        ' Written last, inside the same transaction, so this row and the statement row written
        ' above share A_ID. Adjustment_Type stores the combo text and Ref stores the category set
        ' in the branch.
        sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason, Ref, Ref_Id,Last_Modified,Modified_By) " &
                   "values (@A_ID,@Entry_Date,@Adjustment_Type,@DR,@CR,@Reason,@Ref,@Ref_ID,@Now,@Modified_By)"

        cmd = New SqlCommand(sql, con)
        AddParameter("@A_ID", A_ID)
        AddParameter("@Entry_Date", DTP_Entry_Date.Text)
        AddParameter("@Adjustment_Type", CB_Type.Text)
        AddParameter("@DR", DR)
        AddParameter("@CR", CR)
        AddParameter("@Reason", T_Reason.Text)
        AddParameter("@Ref", Ref)
        AddParameter("@Ref_ID", Ref_ID)
        AddParameter("@Now", CStr(Now))
        AddParameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Transaction = tx
        cmd.ExecuteNonQuery()
        ' Commit is the last step in the Try; none of the writes above is visible to other
        ' connections until it succeeds.
        tx.Commit()
        Catch
            ' Any failure, such as a missing record or an amount that will not convert, undoes
            ' every write of this save and rethrows, so the lines after the Try do not run and the
            ' form stays open.
            If tx IsNot Nothing Then tx.Rollback()
            Throw
        Finally
            con.Close()
        End Try
        ' Reached only after a commit; setting the flag first lets the Close below skip the
        ' confirmation prompt.
        Skip_Close_Confirmation = 1

        Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()

    End Sub
End Class
