' Supports a special-order form: it filters typed input in the numeric boxes, recomputes the gold,
' D and CS cost totals as their inputs change, posts a client's down payment as a receipt voucher,
' saves the order's picture and fills the pending-order search grid. Insert_Client_RV reads the
' client's balances, picks the next receipt number and writes the payment, the balance change and
' the statement row in one transaction. It then calls Print_RV, which refills the receipt staging
' tables for this counter and opens the print form. All database work shares the sql, cmd, adp and
' con fields, so each step opens con and closes it again before the next step runs.
Imports System.Data.SqlClient
Imports System.Configuration


Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A key is accepted only if it is a digit, Backspace or the period (code 46). A period is also
    ''' refused when the box already holds one, so at most one decimal point can be typed. Every
    ''' other key, including minus, is dropped by setting Handled.
    ''' </summary>
    Private Sub T_O_Pearl_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Pearl.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_O_Pearl.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same digit, Backspace and single-period filter as the pearl box; the supplier USD and gold
    ''' handlers below differ only in the box they check.
    ''' </summary>
    Private Sub T_O_Matrix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Matrix.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_O_Matrix.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_O_Other1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Other1.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_O_Other1.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_O_Other2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Other2.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_O_Other2.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_O_Supplier_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_O_Supplier_USD.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_O_Supplier_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Supplier_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then
                If T_O_Supplier_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Public Sub Insert_Client_RV()
        sql = "Select Account_Balance,Account_Balance_Gold from CLients where id =@Client_Id "
        cmd = New SqlCommand(sql, con)
        ' A null Client_Id is sent as an empty string.
        cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill runs on the connection that is already open and leaves it open, so the Close below
        ' ends this step.
        adp.Fill(dt)
        con.Close()

        ' Column 0 is the USD balance and column 1 the gold balance. If no client matches, Rows(0)
        ' throws here, before any write.
        Balance_Before_USD = dt.Rows(0).ItemArray(0)
        Balance_Before_Gold = dt.Rows(0).ItemArray(1)

        sql = " select max(receipt_number) FROM Client_Payment_Details  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()

        ' The maximum is read through the hidden DG_Temp grid. MAX over an empty table returns
        ' NULL, which shows as an empty string, so the first receipt gets "1"; otherwise a stored
        ' maximum of 41 gives 42.
        DG_Temp.DataSource = dt1
        Receipt_Number = DG_Temp.Item(0, 0).Value.ToString
        If Receipt_Number = "" Then
            Receipt_Number = "1"
        Else
            Receipt_Number = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
        End If

        ' The insert, the balance update and the statement row share one transaction. If any of
        ' them fails, all three are rolled back, the error is rethrown so Print_RV is not reached,
        ' and Finally closes the connection either way.
        Dim tr As SqlTransaction = Nothing
        Try
            con.Open()
            tr = con.BeginTransaction()
        ' Any DownPayment_Type other than GOLD or USD-CASH writes nothing here, but the empty
        ' transaction still commits and the receipt is still printed.
        If DownPayment_Type = "GOLD" Then
            ' Value_Date takes the same parameter as Entry_Date. The typed amount goes to
            ' Amount_Gold, and the USD, LBP and rate columns are stored as '0'.
            sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date,Amount_Gold,Amount_USD,Amount_LBP,Rate,Payment_Type,C_ID,Operator) values ( @Receipt_Number,@Entry_Date,@Entry_Date,@Amount,'0','0','0','GOLD',@Client_Id,@Operator)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Operator", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()


            ' The text is converted to a number by late binding. For example, a balance of 50
            ' grams less "12.5" leaves 37.5. Non-numeric text throws here, and the insert above is
            ' rolled back.
            Balance_After_Gold = Balance_Before_Gold - T_Down_Payment.Text
            Balance_After_USD = Balance_Before_USD
            sql = "Update Clients set Account_Balance_Gold =@Balance where id= @Client_Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            ' In the gold case the amount goes to CREDIT_grams and the USD debit and credit stay
            ' zero. The USD balance before and after are equal, and R_ID ties the row to the
            ' receipt number.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,Balance_Before,Balance_After,DEBIT_grams,CREDIT_grams,BALANCE_BEFORE_grams,BALANCE_AFTER_grams,Reference,C_ID,R_ID,Priority) values " +
           "(@Entry_Date,'0',N'0',@Balance_Before_USD,@Balance_After_USD,'0',@Amount,@Balance_Before_Gold,@Balance_After_Gold,'Receipt Voucher',@Client_Id,@Receipt_Number,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Balance_Before_USD", If(Balance_Before_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_After_USD", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_Gold", If(Balance_Before_Gold, ""))
            cmd.Parameters.AddWithValue("@Balance_After_Gold", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

        ElseIf DownPayment_Type = "USD-CASH" Then
            ' Mirrors the gold branch: the amount is stored in Amount_USD with Payment_Type
            ' 'CASH'.
            sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date,Amount_Gold,Amount_USD,Amount_LBP,Rate,Payment_Type,C_ID,Operator) values ( @Receipt_Number,@Entry_Date,@Entry_Date,'0',@Amount,'0','0','CASH',@Client_Id,@Operator)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Operator", Frm_Login.T_USER.Text.ToUpper)
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            ' For example, a USD balance of 1000 less "250" gives 750. Only Account_Balance is
            ' updated, and the gold balance is carried over unchanged.
            Balance_After_USD = Balance_Before_USD - T_Down_Payment.Text
            Balance_After_Gold = Balance_Before_Gold
            sql = "Update Clients set Account_Balance =@Balance where id= @Client_Id"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()

            ' In the cash case the USD amount goes to Credit and the gram debit and credit stay
            ' zero.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,Balance_Before,Balance_After,DEBIT_grams,CREDIT_grams,BALANCE_BEFORE_grams,BALANCE_AFTER_grams,Reference,C_ID,R_ID,Priority) values " +
           "(@Entry_Date,'0',@Amount,@Balance_Before_USD,@Balance_After_USD,'0',N'0',@Balance_Before_Gold,@Balance_After_Gold,'Receipt Voucher',@Client_Id,@Receipt_Number,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_USD", If(Balance_Before_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_After_USD", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_Before_Gold", If(Balance_Before_Gold, ""))
            cmd.Parameters.AddWithValue("@Balance_After_Gold", If(Balance_After_Gold, ""))
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()
        End If
            tr.Commit()
        Catch
            If tr IsNot Nothing Then tr.Rollback()
            Throw
        Finally
            con.Close()
        End Try

        ' Print_RV reads Receipt_Number and the Balance_After fields left by the committed branch.
        Print_RV()

    End Sub
    ''' <summary>
    ''' Rebuilds this counter's receipt in the staging tables and then opens the print form. Each
    ''' statement opens and closes con by itself, so no transaction covers them. When called alone,
    ''' it prints whatever the receipt and balance fields hold at that moment.
    ''' </summary>
    Public Sub Print_RV()

        ' This counter's rows of both tables are deleted first, so they hold only the latest receipt.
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

        ' Only GOLD puts the amount in Total_Gold. Every other type, USD-CASH included, fills
        ' Total_USD and gets a CASH detail row.
        If DownPayment_Type = "GOLD" Then

            sql = "Insert into Z_Receipt_Manager (Counter,Entry_Date,Value_Date,RV_id,Total_USD,Total_Gold,C_ID,Name,MOF,Invoice_txt,Phone,Address,Balance_USd, Balance_Gold) values  (@Counter,@Entry_Date,@Entry_Date,@Receipt_Number,'0',@Amount,@Client_Id,@Client_Name,@MOF,'',@Mobile,@Address,@Balance_USD,@Balance_Gold)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            ' Apostrophes in the client name are replaced with spaces before the name is stored.
            cmd.Parameters.AddWithValue("@Client_Name", Replace(T_Client_Name.Text, "'", " "))
            cmd.Parameters.AddWithValue("@MOF", If(MOF, ""))
            cmd.Parameters.AddWithValue("@Mobile", If(Mobile, ""))
            cmd.Parameters.AddWithValue("@Address", If(Address, ""))
            ' These are the balances after the payment, as set by Insert_Client_RV.
            cmd.Parameters.AddWithValue("@Balance_USD", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_Gold", If(Balance_After_Gold, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "insert into Z_Receipt_DETAILS_Manager (Counter, Amount_Gold, Payment_Type) values (@Counter,@Price,'GOLD')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Price", T_Down_Payment.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            sql = "Insert into Z_Receipt_Manager (Counter,Entry_Date,Value_Date,RV_id,Total_USD,Total_Gold,C_ID,Name,MOF,Invoice_txt,Phone,Address,Balance_USd, Balance_Gold) values  (@Counter,@Entry_Date,@Entry_Date,@Receipt_Number,@Amount,'0',@Client_Id,@Client_Name,@MOF,'',@Mobile,@Address,@Balance_USD,@Balance_Gold)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Receipt_Number", If(Receipt_Number, ""))
            cmd.Parameters.AddWithValue("@Amount", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Client_Name", Replace(T_Client_Name.Text, "'", " "))
            cmd.Parameters.AddWithValue("@MOF", If(MOF, ""))
            cmd.Parameters.AddWithValue("@Mobile", If(Mobile, ""))
            cmd.Parameters.AddWithValue("@Address", If(Address, ""))
            cmd.Parameters.AddWithValue("@Balance_USD", If(Balance_After_USD, ""))
            cmd.Parameters.AddWithValue("@Balance_Gold", If(Balance_After_Gold, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The cash detail row puts the same amount in both Amount_USD and Total_Amount, while
            ' the gold row fills only Amount_Gold.
            sql = "insert into Z_Receipt_DETAILS_Manager (Counter, Amount_USD, Total_Amount, Payment_Type) values (@Counter,@Price,@Price,'CASH')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Price", T_Down_Payment.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' The form is shown only after both staging tables hold this counter's rows.
        Frm_Print_RV_Receipt.Show()


    End Sub
    Private Sub T_G_Loss_TextChanged(sender As Object, e As EventArgs) Handles T_G_Loss.TextChanged
        Cal_Gold()
    End Sub

    ''' <summary>
    ''' The target folder is the Special_Order_Directory setting followed by P_ID and a backslash,
    ''' so the setting must end with a path separator. Directory here is the field holding the
    ''' chosen source file path.
    ''' </summary>
    Public Sub Create_Image_Special_Order()
        Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        Store_Directory = Store_Directory + P_ID + "\"
        If Not System.IO.Directory.Exists(Store_Directory) Then
            System.IO.Directory.CreateDirectory(Store_Directory)
        End If
        Try
            ' All existing files in the folder except the chosen source are deleted first, so at
            ' most the new picture remains. Delete errors are ignored.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Store_Directory, "*.*")
                ' The comparison ignores case, so a source picture that already sits in this
                ' folder is not deleted.
                If Not String.Equals(foundFile, Directory, StringComparison.OrdinalIgnoreCase) Then
                    My.Computer.FileSystem.DeleteFile(foundFile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                End If
            Next
        Catch
        End Try
        Try
            ' When the source is already the target path, nothing is written. Otherwise any error
            ' from the compress-and-save call is swallowed, which can leave the folder empty.
            If Not Directory = Store_Directory & File_Name Then
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, Store_Directory, File_Name)
            End If
        Catch

        End Try

    End Sub

    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        ' Pending hides the SMS box and unchecks it. Finished shows it again but leaves its
        ' checked state as it was, and any other status changes nothing.
        If CB_Product_Status.Text = "Pending" Then
            CB_Send_SMS.Checked = False
            CB_Send_SMS.Visible = False
        ElseIf CB_Product_Status.Text = "Finished" Then
            CB_Send_SMS.Visible = True
        End If
    End Sub

    Private Sub T_G_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_G_Labor.TextChanged
        Cal_Gold()
    End Sub

    Private Sub T_D_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_D_Price_CT.TextChanged
        Try
            ' Price is the per-carat price times the carats, rounded to 3 places; for example
            ' 120.5 × 0.75 gives 90.375. A blank or non-numeric value in either box sets the price
            ' to "0".
            T_D_Price.Text = T_D_Price_CT.Text * T_D_Ct.Text
            T_D_Price.Text = Math.Round(CDbl(T_D_Price.Text), 3)
            Cal_D_Total()
        Catch
            T_D_Price.Text = "0"
        End Try
    End Sub
    Sub Cal_D_Total()
        ' A blank box counts as 0 here, and its text is left as the user typed it.
        T_D_Total.Text = CDbl(If(T_D_Price.Text = "", "0", T_D_Price.Text)) + CDbl(If(T_D_Setting.Text = "", "0", T_D_Setting.Text))
    End Sub
    Sub Cal_BD_Total()
        ' Same blank-as-zero sum for the BD price and setting boxes.
        T_BD_Total.Text = CDbl(If(T_BD_Price.Text = "", "0", T_BD_Price.Text)) + CDbl(If(T_BD_Setting.Text = "", "0", T_BD_Setting.Text))
    End Sub
    Sub Cal_CS_Total()
        T_CS_Total.Text = CDbl(If(T_CS_Price.Text = "", "0", T_CS_Price.Text)) + CDbl(If(T_CS_Setting.Text = "", "0", T_CS_Setting.Text))
    End Sub
    Private Sub T_CS_Price_CT_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Price_CT.TextChanged
        Try
            ' Same per-carat times carats calculation as the D price, for the CS boxes; a failure
            ' sets the price to "0".
            T_CS_Price.Text = T_CS_Price_CT.Text * T_CS_CT.Text
            T_CS_Price.Text = Math.Round(CDbl(T_CS_Price.Text), 3)
            Cal_CS_Total()
        Catch
            T_CS_Price.Text = "0"
        End Try
    End Sub
    Private Sub T_D_Setting_TextChanged(sender As Object, e As EventArgs) Handles T_D_Setting.TextChanged
        Cal_D_Total()
    End Sub

    Private Sub T_CS_Setting_TextChanged(sender As Object, e As EventArgs) Handles T_CS_Setting.TextChanged
        Cal_CS_Total()
    End Sub

    Private Sub B_CS_Delete_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub B_O_Update_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_O_Delete_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Derives the 24K weight from the 18K weight and the loss percent, then computes Total as
    ''' labor plus 24K × 32 × (Frm_Main.Gold_Ounce + 10) / 1000, rounded to 3 places. The 24K box is
    ''' overwritten on every call, so a typed value there does not survive. Example: 18K 10 and loss
    ''' 5 give 10 × 750 / 995 = 7.5377, then × 1.05 = 7.915. With labor 20 and Gold_Ounce 2000, this
    ''' gives 20 + 7.915 × 64.32 = 529.093.
    ''' </summary>
    Public Sub Cal_Gold()
        Try
            If T_G_24K.Text = "" Then T_G_24K.Text = "0"
            ' This first pass uses the 24K value left from the previous call. The pass after the
            ' 24K step replaces it, and the last repeat gives the same result.
            T_G_Total.Text = T_G_Labor.Text + (T_G_24K.Text * 32 * (Frm_Main.Gold_Ounce + 10) / 1000)
            T_G_Total.Text = Math.Round(CDbl(T_G_Total.Text), 3)
        Catch
            T_G_Total.Text = "0"
        End Try
        Try
            ' A blank or non-numeric 18K or loss value throws, so 24K becomes "0" and the total
            ' falls back to labor alone. A blank labor value makes the total "0".
            T_G_24K.Text = (T_G_18K.Text * 750) / (995)
            T_G_24K.Text = T_G_24K.Text * (1 + (T_G_Loss.Text * (0.01)))
            T_G_24K.Text = Math.Round(CDbl(T_G_24K.Text), 3)
        Catch
            T_G_24K.Text = "0"
        End Try

        Try
            If T_G_24K.Text = "" Then T_G_24K.Text = "0"
            T_G_Total.Text = T_G_Labor.Text + (T_G_24K.Text * 32 * (Frm_Main.Gold_Ounce + 10) / 1000)
            T_G_Total.Text = Math.Round(CDbl(T_G_Total.Text), 3)
        Catch
            T_G_Total.Text = "0"
        End Try
        Try
            If T_G_24K.Text = "" Then T_G_24K.Text = "0"
            T_G_Total.Text = T_G_Labor.Text + (T_G_24K.Text * 32 * (Frm_Main.Gold_Ounce + 10) / 1000)
            T_G_Total.Text = Math.Round(CDbl(T_G_Total.Text), 3)
        Catch
            T_G_Total.Text = "0"
        End Try

    End Sub

    Private Sub T_G_18K_TextChanged(sender As Object, e As EventArgs) Handles T_G_18K.TextChanged
        Cal_Gold()
    End Sub

    Private Sub T_D_Ct_TextChanged(sender As Object, e As EventArgs) Handles T_D_Ct.TextChanged
        Try
            ' The per-carat handler is called directly only when a per-carat price exists. The
            ' Nothing arguments are never read.
            If T_D_Price_CT.Text <> "" Then
                T_D_Price_CT_TextChanged(Nothing, Nothing)
            End If
        Catch

        End Try
    End Sub
    Private Sub T_CS_CT_TextChanged(sender As Object, e As EventArgs) Handles T_CS_CT.TextChanged
        Try
            ' Same rerun of the CS price when the carat count changes.
            If T_CS_Price_CT.Text <> "" Then
                T_CS_Price_CT_TextChanged(Nothing, Nothing)
            End If
        Catch

        End Try
    End Sub

    Private Sub T_D_Price_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_D_Price_Stone.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then

            If e.KeyChar = "." Then
                If T_D_Price_Stone.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_D_Price_Stone_TextChanged(sender As Object, e As EventArgs) Handles T_D_Price_Stone.TextChanged
        Cal_D_Setting()
    End Sub

    Private Sub T_D_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_D_Stones.TextChanged
        Cal_D_Setting()
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles BP_Load_Client.Click

        ' Receiver is set before Show. The button below opens the same lookup form with a supplier
        ' Receiver string.
        Frm_LookUp.Receiver = "Client Special Order"
        Frm_LookUp.Show()


    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        Frm_LookUp.Receiver = "Supplier Special Order"
        Frm_LookUp.Show()
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        DG_Products.DataSource = Nothing
        DG_Products.Refresh()

        ' The search lists Pending, non-deleted 'Special Order' rows whose client name or mobile
        ' contains the text. Blank text matches every pending order, and any % or _ the user types
        ' acts as a wildcard.
        sql = "Select p.ID, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,Entry_Date,Image from Special_Order P,Clients CC" +
        " where CC.id = P.Client_ID and (CC.Name like '%' + @Name_Mobile + '%' or cc.mobile like '%' + @Name_Mobile + '%')and status='Pending' and p.Delete_Flag='0' and p.type='Special Order' order by P.ID Asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The grid holds two columns ahead of the query's eleven, so column 2 is p.ID, column 12
        ' is the Image file name and column 1 receives the picture.
        DG_Products.DataSource = dt

        Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        Dim i As Integer = 0
        Try
            ' The loop stops one row short of Rows.Count, leaving the grid's trailing row
            ' untouched. An empty result ends the loop through the catch. A missing picture file
            ' leaves only that row without a picture.
            Do
                ' "Empty.bmp" is loaded from the root folder. Any other picture is loaded from the
                ' order's p.ID subfolder, the same layout Create_Image_Special_Order writes.
                If DG_Products(12, i).Value.ToString = "Empty.bmp" Then
                    ' Each picture is copied into memory, so the files are not kept open by the grid.
                    DG_Products.Rows(i).Cells(1).Value = Cls_Other_Functions.Load_Image_Copy(Store_Directory + "Empty.bmp")
                Else
                    Try
                        DG_Products.Rows(i).Cells(1).Value = Cls_Other_Functions.Load_Image_Copy(Store_Directory + DG_Products(2, i).Value.ToString + "\" + DG_Products(12, i).Value.ToString)
                    Catch
                    End Try
                End If

                DG_Products.Rows(i).Height = 90
                i += 1
            Loop Until i = DG_Products.Rows.Count - 1
        Catch

        End Try

        ' Stretch makes each picture fill the 90-pixel rows set in the loop.
        CType(DG_Products.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        DG_Products.Columns(0).Width = 120
        DG_Products.Columns(4).Width = 200
        DG_Products.Columns(5).Width = 120
        DG_Products.Columns(6).Width = 200
    End Sub

    Private Sub P_Details_Paint(sender As Object, e As PaintEventArgs) Handles P_Details.Paint

    End Sub
End Class
