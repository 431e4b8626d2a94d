' Moves a dollar amount and a gold amount from one supplier's balance to another's, writing a
' statement row for each side. The lookup buttons open Frm_LookUp with a receiver tag, and the
' move is refused until S_ID_From and S_ID_To are set. The move handler validates the input, reads
' the source balances, then in one transaction writes the source debit row and new balance
' followed by the destination credit row and new balance. The connection created on load is reused
' by every query.
Imports System.Data.SqlClient
Public Class Frm_Operations_Move_Amount_Supplier_To_Supplier
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Untyped fields that start as Nothing, which compares equal to "" in the move handler's
    ''' checks.
    ''' </summary>
    Public S_ID_From, S_ID_To
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Frm_Operations_Move_Amount_Supplier_To_Supplier_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language) ' do this first
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by index rather than by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
    Private Sub B_Load_From_Click(sender As Object, e As EventArgs) Handles BP_Load_From.Click
        ' The receiver text tells the shared lookup form which supplier slot the pick fills.
        Frm_LookUp.Receiver = "Move From"
        Frm_LookUp.Show()
    End Sub
    Private Sub T_AMOUNT_usd_TextChanged(sender As Object, e As EventArgs) Handles T_AMOUNT_usd.TextChanged

    End Sub
    Private Sub B_Load_To_Click(sender As Object, e As EventArgs) Handles BP_Load_To.Click
        Frm_LookUp.Receiver = "Move To"
        Frm_LookUp.Show()
    End Sub
    Private Sub T_Gold_995_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_995.TextChanged

    End Sub
    Private Sub T_AMOUNT_usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        ' Accepts numeric characters, backspace (8) and the period (46), and swallows any other
        ' key. A period is refused when the box already holds one.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_AMOUNT_usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_RefNumber_Get_Click(sender As Object, e As EventArgs) Handles B_RefNumber_Get.Click
        If S_ID_From = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier From is mandatory")
            Exit Sub
        End If
        If S_ID_To = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Supplier To is mandatory")
            Exit Sub
        End If
        ' A lone "." passes the key filter but cannot be parsed, so it is rejected here along with
        ' an empty box.
        If T_AMOUNT_usd.Text = "" Or T_AMOUNT_usd.Text = "." Then
            Cls_Other_Functions.LocalizedMsgBox("Money Amount is mandatory")
            Exit Sub
        End If
        If T_Gold_995.Text = "" Or T_Gold_995.Text = "." Then
            Cls_Other_Functions.LocalizedMsgBox("Gold Amount is mandatory")
            Exit Sub
        End If
        If T_Remarks.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Remark is mandatory")
            Exit Sub
        End If
        'statement debit from supplier remove amount
        sql = "Select Account_Balance,Account_Balance_Gold 
            from Suppliers where ID=@ID "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", CStr(S_ID_From))
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable
        ' This lookup opens and closes the connection itself; the writes below share one open
        ' connection and one transaction.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()
        ' The balances stay as text for the before-balance columns. If no supplier row matches,
        ' Rows(0) throws before any write starts.
        Dim x1 As String = table.Rows(0).ItemArray(0).ToString
        Dim x3 As String = table.Rows(0).ItemArray(1).ToString

        Dim res, res_Gold As Double
        ' Parsing uses the invariant culture, so "." is the decimal separator. Example: a balance
        ' of 1000 minus 250.5 gives 749.5, and gold of 50 minus 12.3456 gives 37.6544, which
        ' rounds to 37.65.
        res = CDbl(x1) - Double.Parse(T_AMOUNT_usd.Text, System.Globalization.CultureInfo.InvariantCulture)
        res = Math.Round(res, 2)

        res_Gold = CDbl(x3) - Double.Parse(T_Gold_995.Text, System.Globalization.CultureInfo.InvariantCulture)
        res_Gold = Math.Round(res_Gold, 2)

        ' Now is converted to text under the current culture, and the same value dates both
        ' statement rows.
        Dim d As String = Now
        con.Open()
        ' Both inserts and both updates run in this transaction, so either all four commit or, on
        ' any exception, all roll back.
        Dim tran As SqlTransaction = con.BeginTransaction()
        Try


        ' For the source side, the amounts go in the debit columns, the credits are '0', and 'Supp
        ' Move From' marks the row.
        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,
                balance_before_Dollar,balance_after_Dollar" & ",Debit_Grams,Credit_Grams,balance_before_Grams,
" & "balance_after_Grams,Reference,S_ID,R_ID,Priority) values " &
            "(@Remarks,@Entry_date,@Debit_Dollar
             ,'0',@Before_Dollar,@After_Dollar,@Debit_Grams,'0'
             ,@Before_Grams,@After_Grams,'Supp Move From',@S_ID,'-','3')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@Entry_date", d)
        cmd.Parameters.AddWithValue("@Debit_Dollar", T_AMOUNT_usd.Text)
        cmd.Parameters.AddWithValue("@Before_Dollar", x1)
        cmd.Parameters.AddWithValue("@After_Dollar", res)
        cmd.Parameters.AddWithValue("@Debit_Grams", T_Gold_995.Text)
        cmd.Parameters.AddWithValue("@Before_Grams", x3)
        cmd.Parameters.AddWithValue("@After_Grams", res_Gold)
        cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID_From))
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        'update balance of supplier debited

        sql = "Update Suppliers set account_balance =@Balance,
                    account_balance_Gold =@Balance_Gold where id= @ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Balance", res)
        cmd.Parameters.AddWithValue("@Balance_Gold", res_Gold)
        cmd.Parameters.AddWithValue("@ID", CStr(S_ID_From))
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        'statement credit  to supplier add amount
        sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where ID=@ID "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", CStr(S_ID_To))
        adp = New SqlDataAdapter(cmd)
        Dim table2 As New DataTable
        ' SqlClient refuses to run a command on a connection with a pending local transaction
        ' unless the command carries it.
        cmd.Transaction = tran
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table2)
        Dim x2 As String = table2.Rows(0).ItemArray(0).ToString
        Dim x4 As String = table2.Rows(0).ItemArray(1).ToString

        ' Example: a destination balance of 200 plus 250.5 gives 450.5.
        res = CDbl(x2) + Double.Parse(T_AMOUNT_usd.Text, System.Globalization.CultureInfo.InvariantCulture)
        res = Math.Round(res, 2)

        res_Gold = CDbl(x4) + Double.Parse(T_Gold_995.Text, System.Globalization.CultureInfo.InvariantCulture)
        res_Gold = Math.Round(res_Gold, 2)

        ' This mirrors the debit row, with the amounts in the credit columns and 'Supp Move To' as
        ' the reference.
        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values " &
             "(@Remarks,@Entry_date,'0',@Credit_Dollar,@Before_Dollar,@After_Dollar,'0',@Credit_Grams,@Before_Grams,@After_Grams,'Supp Move To',@S_ID,'-','3')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        cmd.Parameters.AddWithValue("@Entry_date", d)
        cmd.Parameters.AddWithValue("@Credit_Dollar", T_AMOUNT_usd.Text)
        cmd.Parameters.AddWithValue("@Before_Dollar", x2)
        cmd.Parameters.AddWithValue("@After_Dollar", res)
        cmd.Parameters.AddWithValue("@Credit_Grams", T_Gold_995.Text)
        cmd.Parameters.AddWithValue("@Before_Grams", x4)
        cmd.Parameters.AddWithValue("@After_Grams", res_Gold)
        cmd.Parameters.AddWithValue("@S_ID", CStr(S_ID_To))
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()

        sql = "Update Suppliers set account_balance =@Balance, account_balance_Gold =@Balance_Gold where id= @ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Balance", res)
        cmd.Parameters.AddWithValue("@Balance_Gold", res_Gold)
        cmd.Parameters.AddWithValue("@ID", CStr(S_ID_To))
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        tran.Commit()
        Catch
            tran.Rollback()
            ' The error is rethrown after rollback, so the success message and closing are reached
            ' only after a commit.
            Throw
        Finally
            ' The shared connection is closed on both success and failure.
            con.Close()
        End Try

        Cls_Other_Functions.LocalizedMsgBox("Move Successfully Done")


        Me.Close()

    End Sub

    Private Sub T_Remarks_TextChanged(sender As Object, e As EventArgs) Handles T_Remarks.TextChanged

    End Sub

    Private Sub T_Gold_995_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_995.KeyPress
        ' Same filter as the dollar box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Gold_995.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress

        ' Code 39 is the apostrophe, which is swallowed when typed.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
