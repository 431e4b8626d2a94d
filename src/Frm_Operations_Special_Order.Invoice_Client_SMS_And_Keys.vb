' Records a special order and charges it to the client. It writes the invoice row, chooses the
' invoice form to open, posts the charge to the client's account and texts the client, and it
' filters keystrokes in the form's input boxes. The methods share form-level fields. Save_Client
' reads the client's balances and sets Balance_After_USD and Balance_After_Gold, which
' Print_Invoice stores on the invoice row and Send_SMS_To_Client quotes in the message.
' Send_SMS_To_Client sets Bulk_ID and Message_Body, which Send_Secondary_SMS reuses for the second
' number. In each method, RB_USD and RB_USD_GOLD choose between a USD-only charge and a
' USD-plus-gold charge.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits Form

    ''' <summary>
    ''' Rebuilds Z_Special_Order_Invoice as a single row for the current order, then opens one of
    ''' nine print forms depending on which charge groups hold nonzero values. The balance columns
    ''' take Balance_After_USD and Balance_After_Gold as Save_Client last set them.
    ''' </summary>
    Public Sub Print_Invoice()
        ' Emptying the table first means that the row inserted below is the only one left; without
        ' it, rows from earlier invoices would remain beside it.
        sql = " Truncate table Z_Special_Order_Invoice"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' In USD-only mode the Total_Gold column gets a literal '0', so no @Total_Gold parameter
        ' is needed; in USD-and-gold mode it is bound from T_Total_Gold below.
        If RB_USD.Checked = True Then
            sql = "Insert into Z_Special_Order_Invoice (Entry_Date,I_Id,C_ID,Client_Name,Ref_Number,Qty,Description,Balance_USD,Balance_Gold, Total_USD,Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total,T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total,T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total,T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2) values  " &
       "(@Entry_Date,@I_Id,@C_ID,@Client_Name,   @Ref_Number,@Qty,@Description,@Balance_USD,@Balance_Gold, @Total_USD,'0', @T_G_18K,@T_G_24K,@T_G_Labor,@T_G_Total, @T_D_CT,@T_D_Price,@T_D_Stones,@T_D_Setting,@T_D_Total,@T_BD_CT,@T_BD_Price,@T_BD_Stones,@T_BD_Setting,@T_BD_Total,@T_CS_CT,@T_CS_Price,@T_CS_Stones,@T_CS_Setting,@T_CS_Total,@T_O_Pearl,@T_O_Matrix,@T_O_Other1,@T_O_Other2)"

        ElseIf RB_USD_GOLD.Checked = True Then
            sql = "Insert into Z_Special_Order_Invoice (Entry_Date,I_Id,C_ID,Client_Name,Ref_Number,Qty,Description,Balance_USD,Balance_Gold, Total_USD,Total_Gold, T_G_18K,T_G_24K,T_G_Labor,T_G_Total, T_D_CT,T_D_Price,T_D_Stones,T_D_Setting,T_D_Total, T_BD_CT,T_BD_Price,T_BD_Stones,T_BD_Setting,T_BD_Total,T_CS_CT,T_CS_Price,T_CS_Stones,T_CS_Setting,T_CS_Total, T_O_Pearl,T_O_Matrix,T_O_Other1,T_O_Other2) values  " &
        "(@Entry_Date,@I_Id,@C_ID,@Client_Name, @Ref_Number,@Qty,@Description,@Balance_USD,@Balance_Gold, @Total_USD,@Total_Gold, @T_G_18K,@T_G_24K,@T_G_Labor,@T_G_Total, @T_D_CT,@T_D_Price,@T_D_Stones,@T_D_Setting,@T_D_Total, @T_BD_CT,@T_BD_Price,@T_BD_Stones,@T_BD_Setting,@T_BD_Total,@T_CS_CT,@T_CS_Price,@T_CS_Stones,@T_CS_Setting,@T_CS_Total, @T_O_Pearl,@T_O_Matrix,@T_O_Other1,@T_O_Other2 )"

        End If
        cmd = New SqlCommand(sql, con)
        ' If(x, "") passes empty text when the field is Nothing, because SqlClient treats a
        ' parameter whose value is Nothing as not supplied and the command would fail.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@I_Id", If(P_ID, ""))
        cmd.Parameters.AddWithValue("@C_ID", If(Client_Id, ""))
        ' Apostrophes become spaces, so a name typed as "AB'C" is stored as "AB C".
        cmd.Parameters.AddWithValue("@Client_Name", Replace(T_Client_Name.Text, "'", " "))
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Balance_USD", If(Balance_After_USD, ""))
        cmd.Parameters.AddWithValue("@Balance_Gold", If(Balance_After_Gold, ""))
        ' The USD total comes from a different box in each mode: T_Total_USD_Only for USD only,
        ' T_Total_USD for USD and gold.
        If RB_USD.Checked = True Then
            cmd.Parameters.AddWithValue("@Total_USD", T_Total_USD_Only.Text)
        ElseIf RB_USD_GOLD.Checked = True Then
            cmd.Parameters.AddWithValue("@Total_USD", T_Total_USD.Text)
            cmd.Parameters.AddWithValue("@Total_Gold", T_Total_Gold.Text)
        End If
        cmd.Parameters.AddWithValue("@T_G_18K", T_T_G_18K.Text)
        cmd.Parameters.AddWithValue("@T_G_24K", T_T_G_24K.Text)
        cmd.Parameters.AddWithValue("@T_G_Labor", T_T_G_Labor.Text)
        cmd.Parameters.AddWithValue("@T_G_Total", T_T_G_Total.Text)
        cmd.Parameters.AddWithValue("@T_D_CT", T_T_D_CT.Text)
        cmd.Parameters.AddWithValue("@T_D_Price", T_T_D_Price.Text)
        cmd.Parameters.AddWithValue("@T_D_Stones", T_T_D_Stones.Text)
        cmd.Parameters.AddWithValue("@T_D_Setting", T_T_D_Setting.Text)
        cmd.Parameters.AddWithValue("@T_D_Total", T_T_D_Total.Text)
        cmd.Parameters.AddWithValue("@T_BD_CT", T_T_BD_CT.Text)
        cmd.Parameters.AddWithValue("@T_BD_Price", T_T_BD_Price.Text)
        cmd.Parameters.AddWithValue("@T_BD_Stones", T_T_BD_Stones.Text)
        cmd.Parameters.AddWithValue("@T_BD_Setting", T_T_BD_Setting.Text)
        cmd.Parameters.AddWithValue("@T_BD_Total", T_T_BD_Total.Text)
        cmd.Parameters.AddWithValue("@T_CS_CT", T_T_CS_CT.Text)
        cmd.Parameters.AddWithValue("@T_CS_Price", T_T_CS_Price.Text)
        ' The parameter name and the box name differ here: @T_CS_Stones is filled from
        ' T_T_CS_Stone.
        cmd.Parameters.AddWithValue("@T_CS_Stones", T_T_CS_Stone.Text)
        cmd.Parameters.AddWithValue("@T_CS_Setting", T_T_CS_Setting.Text)
        cmd.Parameters.AddWithValue("@T_CS_Total", T_T_CS_Total.Text)
        cmd.Parameters.AddWithValue("@T_O_Pearl", T_T_O_Pearl.Text)
        cmd.Parameters.AddWithValue("@T_O_Matrix", T_T_O_Matrix.Text)
        cmd.Parameters.AddWithValue("@T_O_Other1", T_T_O_Other1.Text)
        cmd.Parameters.AddWithValue("@T_O_Other2", T_T_O_Other2.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The retail check wins over every content check. Otherwise the boxes form three groups:
        ' T_T_D_CT/T_T_D_Total/T_T_BD_CT/T_T_BD_Total, T_T_CS_CT/T_T_CS_Total, and
        ' Matrix/Other1/Other2/Pearl. A group counts as present when any of its boxes is nonzero.
        ' The branches test all three groups, then each pair, then each single group, and fall
        ' back to Frm_Print_SO when none is present.
        If CB_Retail.Checked = True Then
            Frm_Print_SO_Retail_Invoice.Show()
        ElseIf (CInt(T_T_D_CT.Text) <> 0 Or CInt(T_T_D_Total.Text) <> 0 Or CInt(T_T_BD_CT.Text) <> 0 Or CInt(T_T_BD_Total.Text) <> 0) And (CInt(T_T_CS_CT.Text) <> 0 Or CInt(T_T_CS_Total.Text) <> 0) And (CInt(T_T_O_Matrix.Text) <> 0 Or CInt(T_T_O_Other1.Text) <> 0 Or CInt(T_T_O_Other2.Text) <> 0 Or CInt(T_T_O_Pearl.Text) <> 0) Then
            Frm_Print_SO_All.Show()

        ElseIf (CInt(T_T_CS_CT.Text) <> 0 Or CInt(T_T_CS_Total.Text) <> 0) And (CInt(T_T_O_Matrix.Text) <> 0 Or CInt(T_T_O_Other1.Text) <> 0 Or CInt(T_T_O_Other2.Text) <> 0 Or CInt(T_T_O_Pearl.Text) <> 0) Then
            Frm_Print_SO_M_CS.Show()

        ElseIf (CInt(T_T_D_CT.Text) <> 0 Or CInt(T_T_D_Total.Text) <> 0 Or CInt(T_T_BD_CT.Text) <> 0 Or CInt(T_T_BD_Total.Text) <> 0) And (CInt(T_T_O_Matrix.Text) <> 0 Or CInt(T_T_O_Other1.Text) <> 0 Or CInt(T_T_O_Other2.Text) <> 0 Or CInt(T_T_O_Pearl.Text) <> 0) Then
            Frm_Print_SO_D_M.Show()

        ElseIf (CInt(T_T_D_CT.Text) <> 0 Or CInt(T_T_D_Total.Text) <> 0 Or CInt(T_T_BD_CT.Text) <> 0 Or CInt(T_T_BD_Total.Text) <> 0) And (CInt(T_T_CS_CT.Text) <> 0 Or CInt(T_T_CS_Total.Text) <> 0) Then
            Frm_Print_SO_D_CS.Show()

        ElseIf CInt(T_T_D_CT.Text) <> 0 Or CInt(T_T_D_Total.Text) <> 0 Or CInt(T_T_BD_CT.Text) <> 0 Or CInt(T_T_BD_Total.Text) <> 0 Then
            Frm_Print_SO_D.Show()

        ElseIf CInt(T_T_CS_CT.Text) <> 0 Or CInt(T_T_CS_Total.Text) <> 0 Then
            Frm_Print_SO_CS.Show()

        ElseIf CInt(T_T_O_Matrix.Text) <> 0 Or CInt(T_T_O_Other1.Text) <> 0 Or CInt(T_T_O_Other2.Text) <> 0 Or CInt(T_T_O_Pearl.Text) <> 0 Then
            Frm_Print_SO_M.Show()
        Else
            Frm_Print_SO.Show()
        End If
    End Sub

    ''' <summary>
    ''' Posts the order's charge to the client. It reads the current balances, computes the new
    ''' ones, appends a Client_Statement row with the before and after values, and then updates the
    ''' clients row. It leaves Balance_Before_* and Balance_After_* set for Print_Invoice and the
    ''' SMS methods.
    ''' </summary>
    Public Sub Save_Client()
        sql = "Select Account_balance,Account_Balance_Gold from clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        ' The balances are read back through the DG_Temp grid in select-list order: column 0 of
        ' row 0 is Account_balance and column 1 is Account_Balance_Gold. A client id with no row
        ' leaves the grid empty, and the read throws.
        DG_Temp.DataSource = DT
        Balance_Before_USD = DG_Temp.Item(0, 0).Value.ToString
        Balance_Before_Gold = DG_Temp.Item(1, 0).Value.ToString

        ' The gold total is rounded in the box itself, so every later read of T_Total_Gold sees
        ' the rounded figure; for example, 3.257 becomes 3.26. This runs in USD-only mode too, so
        ' the box must hold text that CDbl accepts.
        T_Total_Gold.Text = Math.Round(CDbl(T_Total_Gold.Text), 2)

        If RB_USD.Checked = True Then
            ' Example: a stored balance of 100 and a charge of 250 give Balance_After_USD 350,
            ' while the gold balance carries over unchanged.
            Balance_After_USD = CDbl(Balance_Before_USD) + CDbl(T_Total_USD_Only.Text)

            Balance_After_Gold = Balance_Before_Gold

            ' The charge is entered as a debit, with zero credit and zero grams moved, a fixed
            ' Reference text and Priority '2'. The before and after values come from the figures
            ' just computed, not from a new read.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,Balance_Before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,N'0','0',@Balance_Before_Grams,@Balance_After_Grams,'Special Order',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            ' CStr(Now()) formats the timestamp with the current culture's date and time format.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Debit", T_Total_USD_Only.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_After", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", If(Balance_Before_Gold, ""))
            cmd.Parameters.AddWithValue("@Balance_After_Grams", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@C_ID", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' USD-only mode adds the charge to the stored balance inside SQL rather than writing
            ' Balance_After_USD, and it leaves Account_Balance_Gold untouched. Val reads only the
            ' leading number, so "250" gives 250, "1,200" gives 1 and "abc" gives 0.
            sql = " Update clients set Account_Balance = Account_Balance + @Amount where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Amount", Val(T_Total_USD_Only.Text))
            cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        ElseIf RB_USD_GOLD.Checked = True Then
            ' Example: starting balances of 100 USD and 12.5 g with charges of 250 and 3.26 give
            ' 350 and 15.76. The gold sum is rounded to two places, matching the rounding of the
            ' charge.
            Balance_After_USD = CDbl(Balance_Before_USD) + CDbl(T_Total_USD.Text)

            Balance_After_Gold = Math.Round(CDbl(Balance_Before_Gold) + CDbl(T_Total_Gold.Text), 2)

            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,Balance_Before,Balance_After,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Special Order',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Debit", T_Total_USD.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_After", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Debit_Grams", T_Total_Gold.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", If(Balance_Before_Gold, ""))
            cmd.Parameters.AddWithValue("@Balance_After_Grams", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@C_ID", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' This mode writes both balance columns as absolute values taken from the computation
            ' above, instead of adding to the stored amounts.
            sql = " Update clients set 
                Account_Balance = @Balance_USD, 
                Account_Balance_Gold = @Balance_Gold
                where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance_USD", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_Gold", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
    End Sub

    ''' <summary>
    ''' Takes the next bulk id, converts Mobile to its prefixed form, builds Message_Body and sends
    ''' it through Cls_Send_SMS_Broadnet when the number passes the length rule. Any exception from
    ''' the query, the text handling or the send ends the method through the empty Catch, with no
    ''' message to the user.
    ''' </summary>
    Public Sub Send_SMS_To_Client()
        Try
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_Temp.DataSource = Dt
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString

            ' MAX over an empty table returns NULL, which reads as empty text here, so the first
            ' id is 1. Otherwise VB converts the text to a number for the addition, so 41 becomes
            ' 42.
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = (Bulk_ID) + 1
            End If

            Dim Mobile_Broadnet As String = Mobile
            Dim Send_Main As Boolean = True

            ' Eight-digit numbers get the 961 prefix, and numbers starting with 03 drop their
            ' leading 0. For example, 03123456 becomes 9613123456 and 71123456 becomes
            ' 96171123456. Any other length sends no message to the main number.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                ' The prefixed number is written back into Mobile, so a second call finds more
                ' than eight characters and sets Send_Main to False.
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            Else
                Send_Main = False
            End If
            ' Both message forms end with the after balances that Save_Client computed, so
            ' Save_Client has to run first for them to be current; the gold form adds a line for
            ' the gold charge. If neither radio button is checked, Message_Body keeps whatever
            ' value it already had.
            If RB_USD.Checked = True Then
                Message_Body = "Dear " & T_Client_Name.Text & " " & SMS_BODY & vbCrLf & "USD Charge: $" & T_Total_USD_Only.Text & vbCrLf & SMS_Total & "(24K): " & Balance_After_Gold & "g" & vbCrLf & SMS_Total & "(USD):$" & Balance_After_USD
            ElseIf RB_USD_GOLD.Checked = True Then
                Message_Body = "Dear " & T_Client_Name.Text & " " & SMS_BODY & vbCrLf & "USD Charge: $" & T_Total_USD.Text & vbCrLf & "Gold Charge: " & T_Total_Gold.Text & "g" & vbCrLf & SMS_Total & "(24K): " & Balance_After_Gold & "g" & vbCrLf & SMS_Total & "(USD):$" & Balance_After_USD
            End If
            ' SMS_BODY appears twice in the final text: once after the client name and again here
            ' at the end.
            Message_Body += SMS_BODY
            If Send_Main Then
                ' Frm_Main.Sender_ID supplies the sender, and nothing reads the returned
                ' R_Broadnet text.
                Dim R_Broadnet As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, Message_Body, Frm_Main.Sender_ID)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads Mobile2 for the current client and applies the same eight-digit rule as the main
    ''' number; a number of any other length ends the method with nothing sent.
    ''' </summary>
    Public Sub Send_Secondary_SMS()
        Try
            sql = "Select Mobile2 from clients where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
            adp = New SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()

            ' A missing client row or a NULL Mobile2 raises an exception here, the empty Catch
            ' absorbs it, and no message goes out.
            Mobile2 = Dt.Rows(0).ItemArray(0)
            If Mobile2.StartsWith("03") And Mobile2.Length = 8 Then
                Mobile2 = "961" & Mobile2.Substring(1, 7)
            ElseIf Mobile2.Length = 8 Then
                Mobile2 = "961" & Mobile2
            Else
                Exit Sub
            End If

            ' Bulk_ID and Message_Body are the values left by Send_SMS_To_Client. Message_Body is
            ' rebuilt there even when the main number fails its length check.
            Dim R_Broadnet_Secondary As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile2, Message_Body, Frm_Main.Sender_ID)
        Catch ex As Exception

        End Try
    End Sub

#Region "Set_Number"

    ''' <summary>
    ''' Swallows only the apostrophe (code 39) and lets every other key through.
    ''' </summary>
    Private Sub T_Set_Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
#End Region
#Region "Type_Of_Service"
    ''' <summary>
    ''' Every key except backspace (code 8) is swallowed, so the user cannot type text into CB_Type;
    ''' only backspace gets through.
    ''' </summary>
    Private Sub CB_Type_Of_Service_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Type.KeyPress
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
#End Region
#Region "Estimated_Weight"
    ''' <summary>
    ''' Numeric filter repeated by every handler below. Digits, backspace (8) and period (46) pass;
    ''' a period is dropped when the box already holds one; anything else is swallowed. Example: "."
    ''' typed into "12.5" is dropped, but into "125" it gives "125.". Char.IsNumber also accepts
    ''' non-ASCII numeric characters such as "²". Only keystrokes are checked, not pasted text.
    ''' </summary>
    Private Sub T_Estimated_Weight_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Estimated_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Estimated_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "Estimated_Selling_Price"
    ''' <summary>
    ''' The period test looks at T_Estimated_Selling_Price's own text, so a period in another box
    ''' does not block one here.
    ''' </summary>
    Private Sub T_Estimated_Selling_Price_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Estimated_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Estimated_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "Down_Payment"
    ''' <summary>
    ''' Typing "5" and then "." gives "5.", and any further "." is dropped.
    ''' </summary>
    Private Sub T_Down_Payment_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_Down_Payment.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Down_Payment.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_Supplier_USD"
    ''' <summary>
    ''' Minus signs and commas are swallowed, so an amount such as "-3" or "1,000" cannot be typed
    ''' here.
    ''' </summary>
    Private Sub T_G_Supplier_USD_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_Supplier_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_Supplier_Gold"
    ''' <summary>
    ''' The whole text is searched, so a "." typed over a selected "1.5" is still refused even
    ''' though it would replace the existing period.
    ''' </summary>
    Private Sub T_G_Supplier_Gold_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_Supplier_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_Supplier_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_18K"
    ''' <summary>
    ''' A leading period is accepted when the box is empty, so text like ".5" can be entered.
    ''' </summary>
    Private Sub T_G_18K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_18K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_18K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_Loss"
    ''' <summary>
    ''' Backspace is let through even with the period check in place, so removing the period lets a
    ''' new one be typed.
    ''' </summary>
    Private Sub T_G_Loss_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_Loss.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_Loss.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_24K"
    Private Sub T_G_24K_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_24K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_24K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "G_Labor"
    Private Sub T_G_Labor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_G_Labor.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_G_Labor.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "D_Ct"
    ''' <summary>
    ''' Only one period is allowed, so "0.25" is accepted and "0.2.5" can't be typed.
    ''' </summary>
    Private Sub T_D_Ct_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_D_Ct.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_D_Ct.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "D_Price_CT"
    Private Sub T_D_Price_CT_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_D_Price_CT.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_D_Price_CT.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "D_Stones"
    Private Sub T_D_Stones_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_D_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_D_Stones.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "D_Setting"
    Private Sub T_D_Setting_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_D_Setting.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_D_Setting.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_CT"
    ''' <summary>
    ''' Same rule, checked against T_CS_CT's own text.
    ''' </summary>
    Private Sub T_CS_CT_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_CT.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_CT.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_Price_CT"
    Private Sub T_CS_Price_CT_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Price_CT.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_Price_CT.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_Stones"
    Private Sub T_CS_Stones_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_Stones.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_Setting"
    Private Sub T_CS_Setting_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Setting.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_Setting.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_Supplier_USD"
    ''' <summary>
    ''' The supplier amount can't be given a negative value by typing, because "-" is swallowed.
    ''' </summary>
    Private Sub T_CS_Supplier_USD_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_Supplier_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region
#Region "C_S_Supplier_Gold"
    ''' <summary>
    ''' The last filter works like the one above, with the period checked against
    ''' T_CS_Supplier_Gold.
    ''' </summary>
    Private Sub T_CS_Supplier_Gold_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T_CS_Supplier_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_CS_Supplier_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
#End Region

End Class
