' Creates special orders and manages their detail lines, keeping each supplier's USD and gold
' balances in step with Supplier_Statement lines. All database work goes through the shared con,
' cmd, sql and adp members, with the connection opened and closed around each command. P_ID
' receives a new order's id on creation and is the order that the order delete flags. PD_ID, S_ID,
' Supplier_Gold_Before and Supplier_USD_Before name the open detail line, its supplier and its
' amounts as loaded, and the line update and delete handlers need them set before they run. Every
' balance change reads the supplier's current balances through DG_Temp, writes a statement line
' with before and after values, then writes the new balances back.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    Private Sub B_Create_Product1_Click(sender As Object, e As EventArgs) Handles B_Create_Product1.Click
        ' Set once per click. The same text is stored as the order's Entry_Date; the new row's id
        ' is returned by the insert itself.
        Entry_Date = Now()
        ' Checks run in this order and only the first failure is reported. Nothing is written to
        ' the database until all three pass. Client_Id is tested as a member value, not a text
        ' box.
        If T_Description.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Description is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_QTY.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory", MsgBoxStyle.Information, "")
        ElseIf Client_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
        Else
            ' Blank optional amounts become "0" in the text boxes themselves, so the insert stores
            ' 0 and the down-payment test below sees "0".
            If T_Estimated_Selling_Price.Text = "" Then
                T_Estimated_Selling_Price.Text = "0"
            End If
            If T_Estimated_Weight.Text = "" Then
                T_Estimated_Weight.Text = "0"
            End If
            If T_Down_Payment.Text = "" Then
                T_Down_Payment.Text = "0"
            End If
            'If there is a down payment
            If T_Down_Payment.Text <> "0" Then
                ' The test above is on text, so only an exact "0" counts as no down payment. The
                ' radio button sets the type before Insert_Client_RV runs, and the order row
                ' stores the same type.
                If RB_GOLD.Checked = True Then
                    DownPayment_Type = "GOLD"
                Else
                    DownPayment_Type = "USD-CASH"
                End If
                ' Runs before the order row is inserted, so it has already run if that insert then
                ' fails.
                Insert_Client_RV()
            End If
            ' Nothing compares equal to "" in Visual Basic, so a missing or blank name gets the
            ' placeholder image and the Image column is never empty for a new order.
            If File_Name = "" Then
                File_Name = "Empty.bmp"
            End If
            ' Status starts as Pending, Delete_Flag and Payment_Flag start at 0, and Type and
            ' Prefix are fixed. The trailing SELECT SCOPE_IDENTITY() returns the id generated by
            ' this insert in the same batch, and ExecuteScalar reads it as the first column of the
            ' first row.
            sql = "Insert into Special_Order (Type,Entry_Date,Prefix,Ref,Ref_Number,Client_ID,Product,Qty,Description,Image,Status,Delete_Flag,Estimated_Weight,Estimated_Selling_Price,DownPayment,DownPayment_Type,Payment_Flag) Values ( 'Special Order',@Entry_Date,'SO',@Ref,@Ref_Number,@Client_ID,@Product,@Qty,@Description,@Image,'Pending','0',@Estimated_Weight,@Estimated_Selling_Price,@DownPayment,@DownPayment_Type,'0'); Select SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            ' If(x, "") substitutes an empty string only when the member is Nothing. Values are
            ' passed as text and SQL Server converts them to the column types.
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Ref", If(Next_Ref, ""))
            cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Client_ID", If(Client_Id, ""))
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@Image", If(File_Name, ""))
            cmd.Parameters.AddWithValue("@Estimated_Weight", T_Estimated_Weight.Text)
            cmd.Parameters.AddWithValue("@Estimated_Selling_Price", T_Estimated_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@DownPayment", T_Down_Payment.Text)
            cmd.Parameters.AddWithValue("@DownPayment_Type", If(DownPayment_Type, ""))
            con.Open()
            ' P_ID now identifies the new order, and Button4_Click flags this id when the order is
            ' deleted.
            P_ID = cmd.ExecuteScalar().ToString
            con.Close()
            ' Cleared so that a later order created without a down payment does not inherit this
            ' type.
            DownPayment_Type = ""
            ' File_Name was made non-blank above, so the image step runs for every created order.
            If File_Name <> "" Then
                Create_Image_Special_Order()
            End If
            P_Product.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Soft-deletes the current order (P_ID) and then reverses each detail line's supplier amounts
    ''' as debits. The order row is flagged before any reversal. The form returns to the summary
    ''' whether the user confirms or not.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        Dim Qu As Object
        Dim Op0 As Object
        Dim MessageTitle As Object
        Qu = "Are you sure you want to Delete the Special_Order along with its details ?"
        ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the delete.
        Op0 = vbDefaultButton2 + vbCritical + vbYesNo
        MessageTitle = "Confirm Delete !"
        Dim result = Cls_Other_Functions.LocalizedMsgBox(Qu, Op0, MessageTitle)
        If result = MsgBoxResult.Yes Then
            ' Rows are flagged, not removed. The user name comes upper-cased from the login form,
            ' and the date is stored as text from Now().
            sql = " update Special_Order set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Any error inside the loop ends it with its message. Rows already handled keep their
            ' statement line and new balance, and the order stays flagged deleted by the update
            ' above.
            Try
                Dim Gram As String
                Dim Dollar As String
                'Bring all product details
                Dim I As Integer = 0
                ' Rows 0 to RowCount - 2 are processed. The last grid row is the empty new row, as
                ' B_Add1_Click also assumes when it treats RowCount - 2 as the last entry. An order
                ' with no entries has only that row, so nothing is reversed.
                Do Until I = DG_Product_Details.RowCount - 1
                    ' PD_ID and S_ID are form members shared with the other handlers, so after the
                    ' loop they hold the last row's values.
                    PD_ID = DG_Product_Details.Item(1, I).Value.ToString
                    S_ID = DG_Product_Details.Item(3, I).Value.ToString
                    ' Each total is the sum of four grid columns converted with CDbl and kept as
                    ' text. Example: dollar cells 100, 0, 50, 0 give 150 and gram cells 3, 0, 2, 0
                    ' give 5, so a supplier at 500 USD and 20 g moves to 350 USD and 15 g. A blank
                    ' or non-numeric cell makes CDbl throw, and the Catch ends the loop.
                    Gram = CDbl(DG_Product_Details.Item(14, I).Value.ToString) + CDbl(DG_Product_Details.Item(22, I).Value.ToString) + CDbl(DG_Product_Details.Item(30, I).Value.ToString) + CDbl(DG_Product_Details.Item(36, I).Value.ToString)
                    Dollar = CDbl(DG_Product_Details.Item(13, I).Value.ToString) + CDbl(DG_Product_Details.Item(21, I).Value.ToString) + CDbl(DG_Product_Details.Item(29, I).Value.ToString) + CDbl(DG_Product_Details.Item(35, I).Value.ToString)
                    ' Balances are read again for each row, so two rows for the same supplier are
                    ' applied one after the other.
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dta As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dta)
                    con.Close()
                    ' DG_Temp is a scratch grid whose row 0 holds the supplier's two balances. If
                    ' no supplier matches, reading row 0 throws and the Catch stops the loop.
                    DG_Temp.DataSource = dta
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                    ' The text values convert to numbers implicitly for the subtraction, so a
                    ' deletion lowers both balances by the row's totals.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - Dollar
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - Gram
                    ' Written as a debit with zero credit, carrying the same before and after
                    ' balances that the update below stores.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Before_Dollar,@After_Dollar,@Debit_Grams,'0',@Before_Grams,@After_Grams,'SPECIAL ORDER DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", Dollar)
                    cmd.Parameters.AddWithValue("@Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", Gram)
                    cmd.Parameters.AddWithValue("@Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    sql = " Update Suppliers set Account_Balance = @Balance_USD, Account_Balance_Gold = @Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance_USD", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    I = I + 1
                Loop
            Catch ex As Exception
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        End If
        ' Runs whether or not the user confirmed, resetting the panels and reloading the summary
        ' list.
        B_Back_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Returns the form to its summary state. It hides the product panels, disables the details
    ''' panel, clears the three amount boxes and shows the create button again. It then reloads the
    ''' pending products, removes the details tab, selects the summary tab and resets NOT_NEW to
    ''' "0".
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product_Details.Visible = False
        P_Product.Visible = False
        P_Details.Enabled = False
        B_Create_Product1.Visible = True
        T_Estimated_Selling_Price.Clear()
        T_Estimated_Weight.Clear()
        T_Down_Payment.Clear()
        TC_Production.Controls.Add(TP_Summary)
        Load_Pending_Products()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
        TP_Summary.Show()
        NOT_NEW = "0"
    End Sub
    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
    End Sub
    ''' <summary>
    ''' RowCount includes the empty new row, so more than 1 means at least one entry exists, and
    ''' RowCount - 2 is the last entry. For example, RowCount 3 gives I = 1. A new line is refused
    ''' while that entry's column 6 reads Pending. With no entries, only supplier and type are
    ''' checked.
    ''' </summary>
    Private Sub B_Add1_Click(sender As Object, e As EventArgs) Handles B_Add1.Click
        If DG_Product_Details.RowCount > 1 Then
            Dim I As Integer
            I = CInt(DG_Product_Details.RowCount - 2)
            If S_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type  is mandatory", MsgBoxStyle.Information, "")
            ElseIf DG_Product_Details.Item(6, I).Value.ToString = "Pending" Then
                Cls_Other_Functions.LocalizedMsgBox("You can add a new service when the last one is still pending", MsgBoxStyle.Information, "")
            Else
                Add_Product_Details()
            End If
        Else
            If S_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Type.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Type is mandatory", MsgBoxStyle.Information, "")
            Else
                Add_Product_Details()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the gold figures of the open detail line (PD_ID). If the supplier amounts differ from
    ''' the values loaded with the line, only the difference is posted to the supplier. Blank
    ''' supplier boxes become "0" first, so both the update and the subtraction below get numbers.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'GOLD update
        If T_G_Supplier_Gold.Text = "" Then
            T_G_Supplier_Gold.Text = "0"
        End If
        If T_G_Supplier_USD.Text = "" Then
            T_G_Supplier_USD.Text = "0"
        End If
        sql = "Update Special_Order_Details set G_Supp_USD=@G_Supp_USD,G_Supp_Gold=@G_Supp_Gold,    G_18K=@G_18K, G_Loss=@G_Loss, G_Labor=@G_Labor, G_24K=@G_24K, G_Total=@G_Total where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@G_Supp_USD", T_G_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@G_Supp_Gold", T_G_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@G_18K", T_G_18K.Text)
        cmd.Parameters.AddWithValue("@G_Loss", T_G_Loss.Text)
        cmd.Parameters.AddWithValue("@G_Labor", T_G_Labor.Text)
        cmd.Parameters.AddWithValue("@G_24K", T_G_24K.Text)
        cmd.Parameters.AddWithValue("@G_Total", T_G_Total.Text)
        cmd.Parameters.AddWithValue("@ID", If(PD_ID, ""))
        con.Open()
        ' Finally closes the connection even if the update throws. The exception still propagates,
        ' so the balance step below does not run.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        'Update Supplier account only if there is a change in Supplier USD or Supplier Gold
        Dim Gram_difference As String
        Dim Dollar_difference As String
        ' The comparison is on text, and the subtractions below convert both sides to numbers.
        ' Supplier_Gold_Before and Supplier_USD_Before are not changed by this handler.
        If T_G_Supplier_Gold.Text <> Supplier_Gold_Before Or T_G_Supplier_USD.Text <> Supplier_USD_Before Then
            'Calculate the difference
            Gram_difference = T_G_Supplier_Gold.Text - Supplier_Gold_Before
            Dollar_difference = T_G_Supplier_USD.Text - Supplier_USD_Before
            'Bring Supplier balance
            sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dta As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dta)
            con.Close()
            DG_Temp.DataSource = dta
            Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
            'Calculate new Balance
            Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(Dollar_difference)
            Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(Gram_difference)
            'Insert the new Balance in supplier statement
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Before_Dollar,@After_Dollar,'0',@Credit_Grams,@Before_Grams,@After_Grams,'PRODUCTION',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            ' The credit columns carry the signed difference and the debit columns carry 0.
            ' PRODUCTION marks an edit, while the line delete handlers write PRODUCTION DELETE.
            cmd.Parameters.AddWithValue("@Credit_Dollar", Dollar_difference)
            cmd.Parameters.AddWithValue("@Before_Dollar", Supplier_Balance_USD_Before)
            cmd.Parameters.AddWithValue("@After_Dollar", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", Gram_difference)
            cmd.Parameters.AddWithValue("@Before_Grams", Supplier_Balance_Gold_Before)
            cmd.Parameters.AddWithValue("@After_Grams", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            'Update the Supplier master file
            sql = " Update Suppliers set Account_Balance = @Balance_USD, Account_Balance_Gold = @Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance_USD", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' Reloads the grid so it shows the saved figures, then hides the edit panel.
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub
    ''' <summary>
    ''' Soft-deletes the open detail line (PD_ID) and debits its loaded gold-side supplier amounts
    ''' back to the supplier. Answering No changes nothing.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        ' A failure after the soft delete ends the handler with a message. The entry stays
        ' flagged even if the statement line or balance update did not run.
        Try
            Dim Qu As Object
            Dim Op As Object
            Dim MessageTitle As Object
            Qu = "Are you sure you want to Delete the Selected Entry ?"
            Op = vbDefaultButton2 + vbCritical + vbYesNo
            MessageTitle = "Confirm Delete !"
            Dim result = Cls_Other_Functions.LocalizedMsgBox(Qu, Op, MessageTitle)
            If result = MsgBoxResult.Yes Then
                sql = " update Special_Order_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@ID", If(PD_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The line's amounts as opened are reversed, not edits typed since.
                T_G_Supplier_Gold.Text = Supplier_Gold_Before
                T_G_Supplier_USD.Text = Supplier_USD_Before
                'Insert Supplier Statement
                If T_G_Supplier_Gold.Text <> "0" Or T_G_Supplier_USD.Text <> "0" Then
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dta As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dta)
                    con.Close()
                    DG_Temp.DataSource = dta
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                    ' Example: a line loaded with 3 g and 40 USD, against a supplier at 100 g and
                    ' 500 USD, leaves 97 g and 460 USD. This is the opposite of what the update
                    ' handlers credited.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_G_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_G_Supplier_Gold.Text
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Before_Dollar,@After_Dollar,@Debit_Grams,'0',@Before_Grams,@After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_G_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_G_Supplier_Gold.Text)
                    cmd.Parameters.AddWithValue("@Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    sql = " Update Suppliers set Account_Balance = @Balance_USD, Account_Balance_Gold = @Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance_USD", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' Reached only after a confirmed delete, so cancelling leaves the grid and the
                ' panel as they were.
                Load_Product_Details()
                P_Product_Details.Visible = False
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

    End Sub
    ''' <summary>
    ''' Diamond counterpart of Button3_Click: the same flow on the D_ fields, using the same
    ''' Supplier_Gold_Before and Supplier_USD_Before baseline. Both write the PRODUCTION reference,
    ''' so their statement lines carry the same reference.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click 'Diamond update
        If T_D_Supplier_Gold.Text = "" Then
            T_D_Supplier_Gold.Text = "0"
        End If
        If T_D_Supplier_USD.Text = "" Then
            T_D_Supplier_USD.Text = "0"
        End If
        sql = "Update Special_Order_Details set D_Supp_USD=@D_Supp_USD,D_Supp_Gold=@D_Supp_Gold,   D_Ct=@D_Ct,D_Price_CT=@D_Price_CT,D_Price=@D_Price,D_Stones=@D_Stones,D_Setting=@D_Setting,D_Total=@D_Total where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@D_Supp_USD", T_D_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@D_Supp_Gold", T_D_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@D_Ct", T_D_Ct.Text)
        cmd.Parameters.AddWithValue("@D_Price_CT", T_D_Price_CT.Text)
        cmd.Parameters.AddWithValue("@D_Price", T_D_Price.Text)
        cmd.Parameters.AddWithValue("@D_Stones", T_D_Stones.Text)
        cmd.Parameters.AddWithValue("@D_Setting", T_D_Setting.Text)
        cmd.Parameters.AddWithValue("@D_Total", T_D_Total.Text)
        cmd.Parameters.AddWithValue("@ID", If(PD_ID, ""))
        con.Open()
        ' As in the gold update, a failed update still closes the connection and then skips the
        ' balance step.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        'Update Supplier account only if there is a change in Supplier USD or Supplier Gold
        Dim Gram_difference As String
        Dim Dollar_difference As String
        ' Same text test and new-minus-old difference as the gold update. Example: loaded 0 g and
        ' 0 USD, entered 1.5 g and 80 USD give credits of 1.5 g and 80 USD.
        If T_D_Supplier_Gold.Text <> Supplier_Gold_Before Or T_D_Supplier_USD.Text <> Supplier_USD_Before Then
            'Calculate the difference
            Gram_difference = T_D_Supplier_Gold.Text - Supplier_Gold_Before
            Dollar_difference = T_D_Supplier_USD.Text - Supplier_USD_Before
            'Bring Supplier balance
            sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dta As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dta)
            con.Close()
            DG_Temp.DataSource = dta
            Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
            Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
            'Calculate new Balance
            Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(Dollar_difference)
            Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(Gram_difference)
            'Insert the new Balance in supplier statement
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Before_Dollar,@After_Dollar,'0',@Credit_Grams,@Before_Grams,@After_Grams,'PRODUCTION',@S_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Credit_Dollar", Dollar_difference)
            cmd.Parameters.AddWithValue("@Before_Dollar", Supplier_Balance_USD_Before)
            cmd.Parameters.AddWithValue("@After_Dollar", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", Gram_difference)
            cmd.Parameters.AddWithValue("@Before_Grams", Supplier_Balance_Gold_Before)
            cmd.Parameters.AddWithValue("@After_Grams", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            'Update the Supplier master file
            sql = " Update Suppliers set Account_Balance = @Balance_USD, Account_Balance_Gold = @Balance_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Balance_USD", Supplier_Balance_USD_After)
            cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_Gold_After)
            cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub
    ''' <summary>
    ''' Diamond counterpart of B_Delete_Click: it flags the open detail line and debits back the
    ''' loaded D_ supplier amounts under PRODUCTION DELETE.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            Dim Qu As Object
            Dim Op As Object
            Dim MessageTitle As Object
            Qu = "Are you sure you want to Delete the Selected Entry ?"
            Op = vbDefaultButton2 + vbCritical + vbYesNo
            MessageTitle = "Confirm Delete !"
            Dim result = Cls_Other_Functions.LocalizedMsgBox(Qu, Op, MessageTitle)
            If result = MsgBoxResult.Yes Then
                sql = " update Special_Order_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@ID", If(PD_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The line's amounts as opened are reversed, not edits typed since.
                T_D_Supplier_Gold.Text = Supplier_Gold_Before
                T_D_Supplier_USD.Text = Supplier_USD_Before
                'Insert Supplier Statement
                If T_D_Supplier_Gold.Text <> "0" Or T_D_Supplier_USD.Text <> "0" Then
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dta As DataTable = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dta)
                    con.Close()
                    DG_Temp.DataSource = dta
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                    ' The loaded amounts are subtracted from the supplier's current balances,
                    ' mirroring the credit that the diamond update posted.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_D_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_D_Supplier_Gold.Text
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Before_Dollar,@After_Dollar,@Debit_Grams,'0',@Before_Grams,@After_Grams,'PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Debit_Dollar", T_D_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Before_Dollar", Supplier_Balance_USD_Before)
                    cmd.Parameters.AddWithValue("@After_Dollar", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Debit_Grams", T_D_Supplier_Gold.Text)
                    cmd.Parameters.AddWithValue("@Before_Grams", Supplier_Balance_Gold_Before)
                    cmd.Parameters.AddWithValue("@After_Grams", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    sql = " Update Suppliers set Account_Balance = @Balance_USD, Account_Balance_Gold = @Balance_Gold where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance_USD", Supplier_Balance_USD_After)
                    cmd.Parameters.AddWithValue("@Balance_Gold", Supplier_Balance_Gold_After)
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                Load_Product_Details()
                P_Product_Details.Visible = False
            End If
        Catch ex As Exception
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub
    Private Sub TP_Diamonds_Black_Click(sender As Object, e As EventArgs) Handles TP_Diamonds_Black.Click
    End Sub
End Class
