' Manages instalment orders for clients: a summary tab lists pending orders that are not deleted,
' and a details tab creates one order or works on a selected one (status, cash payments, delivery,
' deletion). Form_Load must run first, because it creates the single SqlConnection that every
' method opens and closes around each command. The sql, cmd and adp fields are reused by every
' query, and the hidden grid DG_Temp serves as a scratch reader whose cell (0, 0) supplies single
' values. I_ID and C_ID carry the open order and its client between handlers. Saving a new order
' and deleting one both write a Client_Statement row and shift the client's Account_Balance by the
' order amount, in opposite directions.
Imports System.IO
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Operations_Instalment_Orders
    ''' <summary>
    ''' Shared by every method and overwritten by each query, so a value must be read before the
    ''' next query runs.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Bulk_ID As String
    Public SMS_BODY As String
    ''' <summary>
    ''' Read only by Print_Instalments for the client barcode; C_ID, not this field, drives the
    ''' queries.
    ''' </summary>
    Public Client_Id As String
    Public Mobile As String
    Public Address As String
    Public Receiver As String
    Public S_ID As String
    ''' <summary>
    ''' Client key of the open order: Clear_Boxes empties it, Load_Instalment_Details fills it from
    ''' the row, and the save path refuses a new order while it is empty.
    ''' </summary>
    Public C_ID As String
    Public Directory As String
    Public File_Name As String
    ''' <summary>
    ''' Numeric part of the next reference from Load_Next_Ref; it is stored in the Ref column and
    ''' shown with an "IO" prefix.
    ''' </summary>
    Public Next_Ref As String
    Dim Entry_Date As String
    ''' <summary>
    ''' Key of the order in the details tab; the status, delivery, cash and delete statements all
    ''' filter on it.
    ''' </summary>
    Dim I_ID As String
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Store_Directory As String
    Dim Store_Directory_Stock As String
    Dim Stock_ID As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim message_Body As String
    Dim trigger_Gold_Cost As String
    Dim Sup_ID As String
    Dim Paid_Amount As String
    Private Sub CB_Product_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Reads the order I_ID joined with its client and copies the columns into the controls by
    ''' position, so indexes 0 to 8 below must follow the SELECT list order; a second query then
    ''' fetches the client's current balance.
    ''' </summary>
    Public Sub Load_Instalment_Details()
        sql = "Select Ref_Number, C.Name,Product,Amount,Description,Status,Entry_Date,C_ID,Paid_Amount From Instalments I, Clients C where C.ID=I.C_ID and I.ID=@I_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        T_Ref_Number.Text = DG_Temp.Item(0, 0).Value.ToString
        T_Client_Name.Text = DG_Temp.Item(1, 0).Value.ToString
        CB_Product.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Amount.Text = DG_Temp.Item(3, 0).Value.ToString
        T_Description.Text = DG_Temp.Item(4, 0).Value.ToString
        CB_Status.Text = DG_Temp.Item(5, 0).Value.ToString
        ' "{0:d}" formats the stored entry date as a short date in the current culture before it
        ' reaches the picker.
        DTP_Start_Date.Text = String.Format("{0:d}", DG_Temp.Item(6, 0).Value)
        ' Captured here so the balance query below, and later the cash and delete handlers, use
        ' the client of this order.
        C_ID = DG_Temp.Item(7, 0).Value.ToString
        L_Paid_Amount.Text = "Paid Amount : $" & DG_Temp.Item(8, 0).Value.ToString

        sql = ("Select Account_Balance from clients where id =@C_ID")
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' Replacing DG_Temp's data source discards the order row, which is why every order field
        ' is copied out above first.
        DG_Temp.DataSource = dt1
        Balance_After = DG_Temp.Item(0, 0).Value.ToString
        L_Account_Balance.Text = "Account Balance : $" & Balance_After
    End Sub

    ''' <summary>
    ''' Ignores a click on the grid's last row; otherwise it takes I_ID from the selected row's cell
    ''' at index 1, swaps the summary tab for the details tab in update mode and loads the order.
    ''' The handler reads neither sender nor e, so Button5_Click can call it with Nothing.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        If DG_Products.SelectedRows.Item(0).Index <> DG_Products.RowCount - 1 Then
            TC_Production.Controls.Add(TP_Details)
            I_ID = DG_Products.Item(1, DG_Products.SelectedRows.Item(0).Index).Value.ToString
            P_Paid_Amount.Visible = True
            B_Delete.Visible = True
            B_Save.Text = "Update"
            TC_Production.Controls.Remove(TP_Summary)
            TC_Production.SelectTab(TP_Details)
            Load_Instalment_Details()
        End If
    End Sub

    Private Sub T_Amount_TextChanged(sender As Object, e As EventArgs) Handles T_Amount.TextChanged

    End Sub

    Private Sub T_Description_TextChanged(sender As Object, e As EventArgs) Handles T_Description.TextChanged

    End Sub

    ''' <summary>
    ''' Search on the summary tab. With both boxes empty it lists every pending order; a reference
    ''' entry wins over name/mobile and matches the order ID exactly; otherwise the name or mobile
    ''' must contain the text.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If T_Name_Mobile.Text = "" And T_IO_Reference.Text = "" Then
            sql = "Select p.ID, Ref_Number,CC.Name,Amount,Paid_Amount from Instalments P,Clients CC where CC.id = P.C_ID  and status='Pending' and p.Delete_Flag='0'  order by P.ID Asc"
        ElseIf T_IO_Reference.Text <> "" Then
            sql = "Select p.ID, Ref_Number,CC.Name,Amount,Paid_Amount from Instalments P,Clients CC where CC.id = P.C_ID  and status='Pending' and p.Delete_Flag='0'and p.ID =@IO_Reference  order by P.ID Asc"
        Else
            sql = "Select p.ID, Ref_Number,CC.Name,Amount,Paid_Amount from Instalments P,Clients CC where CC.id = P.C_ID  and status='Pending' and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%') and p.Delete_Flag='0' order by P.ID Asc"
        End If
        ' Both parameters are added in every branch; the query text decides which of them is used.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@IO_Reference", T_IO_Reference.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Products.DataSource = dt
        ' Two grid rows mean one match plus the trailing row that the click handler skips, so a
        ' single result opens directly in the details tab without a click.
        If DG_Products.RowCount = 2 Then
            DG_Products_CellContentClick(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Prepares the details tab for a new order; setting B_Save's text to "Save" selects the insert
    ''' path in B_Save_Click, and Load_Next_Ref runs last to fill the reference box.
    ''' </summary>
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Receiver = "New"
        TC_Production.Controls.Add(TP_Details)
        Clear_Boxes()
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        CB_Status.Text = "Pending"
        DG_Products.Visible = False
        B_Save.Text = "Save"
        P_Paid_Amount.Visible = False
        P_Details.Enabled = True
        Load_Next_Ref()
    End Sub
    ''' <summary>
    ''' Resets the order fields; the "Select Client" prompt is only display text, and the emptied
    ''' C_ID is what blocks saving until a client is chosen.
    ''' </summary>
    Public Sub Clear_Boxes()
        T_Description.Clear()
        CB_Product.Text = ""
        C_ID = ""
        I_ID = ""
        T_Ref_Number.Clear()
        T_Amount.Clear()
        T_Client_Name.Clear()
        C_ID = ""
        T_Client_Name.Text = "Select Client"
        B_Delete.Visible = False
    End Sub

    ''' <summary>
    ''' B_Save's caption selects the mode: "Save" inserts a new order and posts it to the client's
    ''' account, while any other caption ("Update") writes only the status.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If B_Save.Text = "Save" Then
            ' Taken once so that the insert and the lookup of the new row below use the same
            ' value.
            Entry_Date = Now()

            ' Fields are checked in this order and only the first missing one is reported.
            If C_ID = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            ElseIf T_Amount.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Product.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product is mandatory", MsgBoxStyle.Information, "")
            ElseIf CB_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Status is mandatory", MsgBoxStyle.Information, "")
            Else
                ' A new order starts with Paid_Amount '0', Delete_Flag '0' and Delivery_Status
                ' 'Pending', so a Pending order shows in the summary list; @User fills both
                ' modified_by and Employee.
                sql = "Insert into Instalments (Entry_Date,Ref,Ref_Number,C_ID,Product,Description,Amount,Paid_Amount, Status,Delete_Flag,Delivery_Status,modified_by,Counter,Employee) " & _
                    "Values ( @Entry_Date,@Ref,@Ref_Number,@C_ID,@Product, @Description,@Amount,'0',@Status,'0','Pending',@User,@Counter,@User)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Ref", If(Next_Ref, ""))
                cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
                cmd.Parameters.AddWithValue("@Description", T_Description.Text)
                cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
                ' Finally closes the connection even when the insert throws; the exception still
                ' leaves the handler.
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
                ' The new row is found by its entry date and counter. If two orders from one counter
                ' share the same timestamp, the first row returned supplies I_ID.
                sql = "Select id from Instalments where entry_date=@Entry_Date and Counter=@Counter"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                DG_Temp.DataSource = dt2
                I_ID = DG_Temp.Item(0, 0).Value.ToString

                sql = ("Select Account_balance from clients where id=@C_ID")
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt11 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt11)
                con.Close()
                DG_Temp.DataSource = dt11
                Balance_Before = DG_Temp.Item(0, 0).Value.ToString
                ' The new order is debited to the client: a balance of 250 and an amount of 100
                ' give Balance_After 350 for the statement row.
                Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)

                ' The statement row records the amount as Debit with Credit 0, and its R_ID joins
                ' the reference and key, e.g. "IO105 - ID:42".
                sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Remarks,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Instalment',@C_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Remarks", T_Description.Text)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Debit", T_Amount.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & " - ID:" & I_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The balance is raised in SQL from its stored value, not from the Balance_After
                ' computed above.
                sql = " Update clients set Last_Transaction_Date=@Date,Account_Balance = Account_Balance +@Amount where ID=@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Amount", CDbl(T_Amount.Text))
                cmd.Parameters.AddWithValue("@C_ID", C_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Printing runs after I_ID has been set from the new row, because the barcode and
                ' Ref_Number are built from it.
                If CB_Print.Checked = True Then
                    Print_Instalments()

                End If

                B_Back_Click(Nothing, Nothing)
            End If
        Else
            If CB_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Status is mandatory", MsgBoxStyle.Information, "")
            Else
                ' In update mode only Status and the audit columns are written; edits to amount,
                ' product or description are not saved.
                sql = ("Update Instalments set Status=@Status, Last_Modified=@Date,Last_Modified_by=@User where id=@I_ID ")
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Status", CB_Status.Text)
                cmd.Parameters.AddWithValue("@Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Only a Pending status returns to the list; any other status keeps the details
                ' tab open, where "Finished" has shown the delivery panel.
                If CB_Status.Text = "Pending" Then
                    B_Back_Click(Nothing, Nothing)
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Empties Z_MO and inserts one row for the current order, so the table holds only that order
    ''' when the print form is shown.
    ''' </summary>
    Public Sub Print_Instalments()
        sql = " Truncate table  Z_MO"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim I_Amount As String
        ' Barcode values are wrapped in asterisks; an I_ID of 42 gives "*I42*".
        C_ID_BC = "*100000" & Client_Id & "*"
        SO_ID_BC = "*I" & I_ID & "*"
        I_Amount = T_Amount.Text
        sql = "insert into  Z_MO (Ref_Number,Entry_Date, C_ID, Name, R_ID,  Mobile, Address, Product, Description, TYPE, Total_Price)Values (" &
            "@Ref_Number,@Entry_Date,@C_ID,@Name,@R_ID, @Mobile,@Address,@Product,@Description,@Type,@Total_Price)"
        cmd = New SqlCommand(sql, con)
        ' The Ref_Number column receives the order key I_ID, not the reference text.
        cmd.Parameters.AddWithValue("@Ref_Number", If(I_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@C_ID", C_ID_BC)
        ' Apostrophes in the client name become spaces.
        cmd.Parameters.AddWithValue("@Name", Replace(T_Client_Name.Text, "'", " "))
        cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
        cmd.Parameters.AddWithValue("@Mobile", If(Mobile, ""))
        cmd.Parameters.AddWithValue("@Address", If(Address, ""))
        cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' Type and Total_Price both receive the amount text.
        cmd.Parameters.AddWithValue("@Type", I_Amount)
        cmd.Parameters.AddWithValue("@Total_Price", T_Amount.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Frm_Print_Instalments.Show()
        Frm_Print_Instalments.Show()
    End Sub

    ''' <summary>
    ''' Returns to the summary: the details panel is disabled, the pending list is reloaded, and the
    ''' details tab is removed. Save and delete also call it after they finish.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Details.Enabled = False
        TC_Production.Controls.Add(TP_Summary)
        Load_Pending_Instalments()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' Opens the lookup form non-modally with Receiver set to "Client Instalment"; the save path
    ''' needs C_ID to be non-empty.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        Frm_LookUp.Receiver = "Client Instalment"
        Frm_LookUp.Show()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The delivery panel shows only while the status is "Finished".
    ''' </summary>
    Private Sub CB_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Status.SelectedIndexChanged
        If CB_Status.Text = "Finished" Then
            P_O_Delivery.Visible = True
        Else
            P_O_Delivery.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Records delivery of the open order. Delivered_To is required, and Delivery_Status is set to
    ''' 'Finished' separately from the Status column.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If T_O_D_Delivered_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Delivered To is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "Update Instalments set Delivery_Status='Finished',Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Notes  where ID =@I_ID  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delivered_To", T_O_D_Delivered_To.Text)
            cmd.Parameters.AddWithValue("@Delivered_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delivered_Time", CStr(Now()))
            cmd.Parameters.AddWithValue("@Notes", T_O_D_Notes.Text)
            cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

    End Sub

    Private Sub T_Cash_TextChanged(sender As Object, e As EventArgs) Handles T_Cash.TextChanged

    End Sub
    ''' <summary>
    ''' The next reference is MAX(ref) + 1, e.g. 104 gives 105 and "IO105". An empty table yields
    ''' NULL, CInt fails on the empty text, and the Catch falls back to 101.
    ''' </summary>
    Public Sub Load_Next_Ref()
        Try
            sql = " select Max(ref) FROM Instalments  "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Next_Ref = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
        Catch ex As Exception
            Next_Ref = "101"
            ' Closes the connection in case the failure came after it was opened.
            con.Close()
        End Try
        T_Ref_Number.Text = "IO" & Next_Ref
        P_Details.Enabled = True
    End Sub

    ''' <summary>
    ''' Takes a cash payment. It fills the client receipt voucher, adds the cash to Paid_Amount once
    ''' the voucher is saved and refreshes both labels.
    ''' </summary>
    Private Sub B_Cash_Click(sender As Object, e As EventArgs) Handles B_Cash.Click
        ' Holds the balance before the voucher and, later, the balance after it.
        Dim Account_Balance As String
        If T_Cash.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Amount is mandatory")
        Else
            ' The second button is the default, so pressing Enter answers No.
            Dim pp = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Cash the Amount ?",
                                    MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If pp = vbYes Then
                ' The balance read here is handed to the voucher as its starting balance.
                sql = "Select Account_Balance from clients where id =@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                DG_Temp.DataSource = dt3
                Account_Balance = DG_Temp.Item(0, 0).Value.ToString
                Dim Voucher As New Frm_Accounts_Client_Receipt_Voucher
                Voucher.T_C_ID.Text = C_ID
                Voucher.T_Client_NAME.Text = T_Client_Name.Text
                Voucher.Balance_Before = Account_Balance
                Voucher.T_Account_USD.Text = Account_Balance
                Voucher.T_AMOUNT_usd.Text = T_Cash.Text
                Voucher.T_Remarks.Text = T_O_D_Notes.Text
                Voucher.Mobile = Mobile
                Voucher.RECEIVER = "NEW"
                Voucher.Cash_Receiver = "True"
                Voucher.CASH_Receiver_Type = "CASH"
                ' The voucher is modal, so the balance below is read after it closes. It takes a
                ' receipt number only when it saves, and only then is the paid amount raised.
                Voucher.ShowDialog()
                Dim Receipt_Saved As Boolean = Voucher.T_Receipt_Number.Text <> ""
                Voucher.Dispose()
                ' Read again after the voucher closes, so the label shows whatever the voucher
                ' posted.
                sql = "Select Account_Balance from clients where id =@C_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt4 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                con.Close()
                DG_Temp.DataSource = dt4
                Account_Balance = DG_Temp.Item(0, 0).Value.ToString
                If Receipt_Saved Then
                    ' Added in SQL to the stored value, so earlier payments are kept.
                    sql = " Update Instalments set Paid_Amount = Paid_Amount +@Cash, Last_Modified=@Date,Last_Modified_by=@User where ID=@I_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Cash", CDbl(T_Cash.Text))
                    cmd.Parameters.AddWithValue("@Date", CStr(Now()))
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' Re-read whether or not a receipt was saved, so the label matches the table
                ' either way.
                sql = "Select Paid_Amount from Instalments where id =@I_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt5 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt5)
                con.Close()
                DG_Temp.DataSource = dt5
                L_Paid_Amount.Text = "Paid Amount : $" & DG_Temp.Item(0, 0).Value.ToString
                L_Account_Balance.Text = "Account Balance : $" & Account_Balance
                T_Cash.Clear()
            End If
        End If

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles L_Account_Balance.Click

    End Sub

    ''' <summary>
    ''' Soft-deletes the open order and reverses its posting: a credit statement row and a lower
    ''' client balance.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim pp = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Instalment ?",
                                MsgBoxStyle.YesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If pp = vbYes Then
            ' Flag '1' removes the order from the summary list and the searches, which all require
            ' Delete_Flag '0'.
            sql = " update Instalments set delete_Flag='1',delete_user=@User,delete_date=@Date  where id= @I_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = ("Select Account_balance from clients where id=@C_ID")
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            ' Mirrors the save: a balance of 350 and an amount of 100 give 250.
            Balance_After = Balance_Before - T_Amount.Text
            ' The amount goes in Credit with Debit 0, under Reference 'Delete Instalment' and the
            ' same R_ID format as the save.
            sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Delete Instalment',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Remarks", T_Description.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Credit", T_Amount.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & " - ID:" & I_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Like saving, the balance here is lowered in SQL from its current value.
            sql = " Update clients set Last_Transaction_Date=@Date,Account_Balance = Account_Balance - @Amount  where ID=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@Amount", CDbl(T_Amount.Text))
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Cls_Other_Functions.LocalizedMsgBox("Delete Successfully")
            B_Back_Click(Nothing, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Language, layout and hover text are applied to the controls first; the connection is then
    ''' created, and the data loads need it.
    ''' </summary>
    Private Sub Frm_Operations_Instalment_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        trigger_Gold_Cost = 0
        load_drop_down_lists()
        Load_Pending_Instalments()
        ' The form opens on the summary tab alone; handlers add the details tab when needed.
        TC_Production.Controls.Remove(TP_Details)
    End Sub
    ''' <summary>
    ''' Fills the summary grid with every pending, non-deleted order, using the same columns as the
    ''' search.
    ''' </summary>
    Public Sub Load_Pending_Instalments()
        sql = "Select I.ID, Ref_Number,CC.Name,Amount,Paid_Amount from Instalments I,Clients CC where CC.id = I.C_ID  and status='Pending' and I.Delete_Flag='0' order by I.ID Asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Products.DataSource = dt
        DG_Products.Visible = True
    End Sub
    ''' <summary>
    ''' Fills the product combo from Setup_Products in alphabetical order.
    ''' </summary>
    Public Sub load_drop_down_lists()
        Try
            CB_Product.Items.Clear()
            sql = " select Product FROM Setup_Products order by product asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Try
                Dim i As Integer = 0
                ' Do...Loop Until runs the body before testing, so an empty result reaches Item(0,
                ' 0) at once; any exception in the loop or query is swallowed, and the items added
                ' so far stay.
                Do
                    CB_Product.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Temp.Rows.Count
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Blocks all typing in the reference box; only Load_Next_Ref and the order load fill it.
    ''' </summary>
    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Character code 39 is the apostrophe, which this box refuses.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub CB_Product_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product.KeyPress
        ' Character code 39 is the apostrophe, which this box refuses.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub T_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount.KeyPress
        ' Allows digits, backspace (8) and one period (46); a second period is refused once the
        ' text already contains one.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Amount.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else : e.Handled = True
        End If
    End Sub
    Private Sub T_Cash_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cash.KeyPress
        ' Same filter as the amount box: digits, backspace and a single period.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cash.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else : e.Handled = True
        End If
    End Sub

End Class
