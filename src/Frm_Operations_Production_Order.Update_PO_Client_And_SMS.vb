' Saves a production order from this form and tells its client about the charge. Update_PO_Details
' writes the order's header and cost fields to Production_Order in two statements. Save_Client
' reads the client's balances, adds a Client_Statement row and updates the client's totals, in
' money only or in money plus gold grams when charges are split. Send_SMS_To_Client then builds a
' message from the Mobile and balance fields that Save_Client fills, and sends it. The database
' methods share the form-level con, cmd, adp and sql fields and open and close con around each
' statement, so a connection left open makes the next Open fail.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves the order in two updates: header fields first, then costs and totals. Nothing runs
    ''' without a PO_ID. Any error closes the connection and is then passed on to the caller.
    ''' </summary>
    Sub Update_PO_Details()
        Try
            If PO_ID <> "" Then
                ' A "Finished - Sell" order with no client returns here, before the weight lookup
                ' or either update runs, so nothing is saved for it.
                If C_ID = "" And CB_Product_Status.Text = "Finished - Sell" Then Exit Sub
                ' A blank reference is stored as "0", never as an empty string.
                If T_Ref_Number.Text = "" Then
                    Barcode_Ref_Number = "0"
                Else
                    Barcode_Ref_Number = T_Ref_Number.Text
                End If
                ' The CASE picks Weight for 'Gold/Silver/Platinum' rows and Weight_After for any
                ' other type. Rows come newest first, so row 0 below is the latest live detail
                ' row. For example, a newest row of another type with Weight_After 12.5 gives
                ' Final_Weight "12.5".
                sql = " Select Case Type When 'Gold/Silver/Platinum' then Weight Else Weight_After End from Production_Details
            where PO_ID =@PO_Number and delete_Flag='0'  order by id desc "
                cmd = New SqlCommand(sql, con)
                ' The detail lookup is keyed by the PO number text box, while both updates below
                ' are keyed by PO_ID.
                cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
                adp = New SqlDataAdapter(cmd)
                Dim ldt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(ldt)
                con.Close()
                If ldt.Rows.Count > 0 Then
                    Final_Weight = ldt.Rows(0).ItemArray(0).ToString
                Else
                    ' An order with no live detail rows gets a final weight of "0".
                    Final_Weight = "0"
                End If
                sql = "Update Production_Order set    Collection=@Collection, Expected_Delivery_Date=@Expected_Delivery_Date,
                    Final_Weight=@Final_Weight,Notes=@Notes, Status = @Status, Line1=@Line1 , Line2=@Line2 , Line3=@Line3 , Line4=@Line4" &
                     " , Line5=@Line5 , Line6=@Line6,  Barcode_Prefix=@Barcode_Prefix , Barcode_Ref_Number=@Barcode_Ref_Number,  " &
                   "Last_Modified=@Last_Modified  Where Id=@PO_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@Expected_Delivery_Date", DTP_Expected_Delivery_Date.Text)
                cmd.Parameters.AddWithValue("@Final_Weight", Final_Weight)
                cmd.Parameters.AddWithValue("@Notes", T_Notes.Text)
                cmd.Parameters.AddWithValue("@Status", CB_Product_Status.Text)
                cmd.Parameters.AddWithValue("@Line1", T_Line1.Text)
                cmd.Parameters.AddWithValue("@Line2", T_Line2.Text)
                cmd.Parameters.AddWithValue("@Line3", T_Line3.Text)
                cmd.Parameters.AddWithValue("@Line4", T_Line4.Text)
                cmd.Parameters.AddWithValue("@Line5", T_Line5.Text)
                cmd.Parameters.AddWithValue("@Line6", T_Line6.Text)
                cmd.Parameters.AddWithValue("@Barcode_Prefix", Trim(Prefix))
                cmd.Parameters.AddWithValue("@Barcode_Ref_Number", Barcode_Ref_Number)
                ' Last_Modified is sent as Now converted to a string, so its format follows the
                ' machine's culture settings.
                cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                cmd.Parameters.AddWithValue("@PO_ID", PO_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                If CB_Fixed_Cost_Price.Checked = True Then
                    Fixed_Cost_Price = "1"
                Else
                    Fixed_Cost_Price = "0"
                End If
                If CB_Fixed_Selling_Price.Checked = True Then
                    Fixed_Selling_Price = "1"
                Else
                    Fixed_Selling_Price = "0"
                End If
                Dim P_Overall_Cost As String
                ' Blank cost, total, margin and selling fields are sent as "0" instead of empty
                ' strings.
                If T_P_Overall_Cost.Text = "" Then
                    P_Overall_Cost = "0"
                Else
                    P_Overall_Cost = T_P_Overall_Cost.Text
                End If
                Dim P_Total_Price As String
                If T_P_Total_Cost.Text = "" Then
                    P_Total_Price = "0"
                Else
                    P_Total_Price = T_P_Total_Cost.Text
                End If
                Dim P_Profit_Percentage As String
                If T_P_Margin_Profit.Text = "" Then
                    P_Profit_Percentage = "0"
                Else
                    P_Profit_Percentage = T_P_Margin_Profit.Text
                End If
                Dim P_Selling_Price_Value As String
                If T_P_Selling_Price.Text = "" Then
                    P_Selling_Price_Value = "0"
                Else
                    P_Selling_Price_Value = T_P_Selling_Price.Text
                End If
                ' These two lines write "0" back into the text boxes themselves, so the form shows
                ' zeros after a save and Save_Client and the SMS text read the same values.
                If T_Total_Gold_995.Text = "" Then T_Total_Gold_995.Text = "0"
                If T_Total_Money.Text = "" Then T_Total_Money.Text = "0"
                Dim Split_Flag As String
                If CB_Split_Charges.Checked = True Then
                    Split_Flag = "1"
                Else
                    Split_Flag = "0"
                End If
                ' With no CT_ID, the statement leaves the stored CT_ID column untouched. Otherwise
                ' it overwrites it. @CT_ID is added below in both cases.
                If CT_ID = "" Then
                    ' Shift_Id is always set to '1' by this statement.
                    sql = "Update Production_Order set  Collection=@Collection,Split_Flag=@Split_Flag, Operation_Day =@Operation_Day,Operation_Day_Order_Id=@Operation_Day_Order_Id,Shift_Id='1', Overall_Cost=@Overall_Cost,Total_Cost=@Total_Cost,Profit_Percentage=@Profit_Percentage, Total_Selling=@Total_Selling, Total_Money=@Total_Money,Total_Gold_995=@Total_Gold_995,Fixed_Cost_Price=@Fixed_Cost_Price, Fixed_Selling_Price=@Fixed_Selling_Price,Inventory_Ref_Number=@Inventory_Ref_Number  Where Id=@PO_ID "
                Else
                    sql = "Update Production_Order set  Collection=@Collection,Split_Flag=@Split_Flag, Operation_Day =@Operation_Day,Operation_Day_Order_Id=@Operation_Day_Order_Id,Shift_Id='1',Overall_Cost=@Overall_Cost,Total_Cost=@Total_Cost,Profit_Percentage=@Profit_Percentage, Total_Selling=@Total_Selling, Total_Money=@Total_Money,Total_Gold_995=@Total_Gold_995, Fixed_Cost_Price=@Fixed_Cost_Price, Fixed_Selling_Price=@Fixed_Selling_Price,CT_ID=@CT_ID,Inventory_Ref_Number=@Inventory_Ref_Number  Where Id=@PO_ID "
                End If
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
                cmd.Parameters.AddWithValue("@Split_Flag", Split_Flag)
                ' If() turns a Nothing operation day or day order id into an empty string, because
                ' AddWithValue cannot take Nothing.
                cmd.Parameters.AddWithValue("@Operation_Day", If(Frm_Main.Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Frm_Main.Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Overall_Cost", P_Overall_Cost)
                cmd.Parameters.AddWithValue("@Total_Cost", P_Total_Price)
                cmd.Parameters.AddWithValue("@Profit_Percentage", P_Profit_Percentage)
                cmd.Parameters.AddWithValue("@Total_Selling", P_Selling_Price_Value)
                cmd.Parameters.AddWithValue("@Total_Money", T_Total_Money.Text)
                cmd.Parameters.AddWithValue("@Total_Gold_995", T_Total_Gold_995.Text)
                cmd.Parameters.AddWithValue("@Fixed_Cost_Price", Fixed_Cost_Price)
                cmd.Parameters.AddWithValue("@Fixed_Selling_Price", Fixed_Selling_Price)
                cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
                ' Inventory_Ref_Number takes the first label line's text, the same value saved as
                ' Line1 above.
                cmd.Parameters.AddWithValue("@Inventory_Ref_Number", T_Line1.Text)
                cmd.Parameters.AddWithValue("@PO_ID", PO_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            ' The close is wrapped in its own Try so that a failure to close cannot hide the
            ' original error.
            Try
                con.Close()
            Catch ex2 As Exception
            End Try
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Posts this order's charge to the client's account. It adds one Client_Statement row, then
    ''' updates the client's balances. There is no Catch here, so errors reach the caller.
    ''' </summary>
    Sub Save_Client()
        Try
        sql = "Select Account_balance,Mobile,Address,Account_Balance_Gold from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim LDT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(LDT)
        con.Close()
        ' The result is bound to DG_Temp and read through its cells as Item(column, row), so row 0
        ' is the client's only row. An unknown C_ID gives no row, so this read throws and the
        ' Finally closes the connection.
        DG_Temp.DataSource = LDT
        Balance_Before = DG_Temp.Item(0, 0).Value.ToString
        Mobile = DG_Temp.Item(1, 0).Value.ToString
        Address = DG_Temp.Item(2, 0).Value.ToString
        Balance_Before_Gold = DG_Temp.Item(3, 0).Value.ToString

        ' Without split charges, only the money balance moves, by the selling price. For example,
        ' a balance of 150 and a selling price 200 give Balance_After 350.
        If CB_Split_Charges.Checked = False Then

            Balance_After = CDbl(Balance_Before) + CDbl(T_P_Selling_Price.Text)

            ' Each charge goes in as a debit with a zero credit, the 'Production Order' reference,
            ' the PO number as R_ID and priority '2'.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) " &
                  "values (@Warehouse,@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Production Order',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", T_P_Selling_Price.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_PO_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' This second statement must run after the statement row is inserted, so the stored
            ' balance matches the row's balance_after.
            sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = @Balance_After " &
                  "where ID=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            ' With split charges, money and gold move separately. For example, money 150 + 100
            ' gives 250, and gold 3 + 2.5 grams gives 5.5 grams.
            Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Money.Text)
            Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Total_Gold_995.Text)

            ' The gold debit, balances before and after, and a zero gold credit go into the
            ' *_Grams columns of the same row as the money amounts.
            sql = " Insert Into Client_Statement ( Warehouse,Entry_date,Debit,Credit,balance_before,balance_after,
            Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,
                Reference,C_ID,R_ID,Priority) " &
                  "values (@Warehouse,@Entry_Date,
         @Debit,'0',@Balance_Before,@Balance_After,
             @Debit_Grams,'0',@Balance_Before_Gold,@Balance_After_Gold,
        'Production Order',@C_ID,@R_ID,'2')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", T_Total_Money.Text)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Debit_Grams", T_Total_Gold_995.Text)
            cmd.Parameters.AddWithValue("@Balance_Before_Gold", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", T_PO_Number.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance =  @Balance_After,account_balance_Gold=@Balance_After_Gold

                where ID=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sends the client an SMS about this order. Any error is caught and dropped here, so a failed
    ''' SMS never stops the caller.
    ''' </summary>
    Sub Send_SMS_To_Client()
    Dim Temp_Mobile As String
        Try
            Temp_Mobile = Mobile
            ' The new Bulk_ID is the largest stored Bulk_ID plus one. When the table is empty, MAX
            ' returns NULL, which reads back as "", so the first id is 1. A stored maximum of 41
            ' gives 42.
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim LDT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(LDT)
            con.Close()
            DG_Temp.DataSource = LDT
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If
            Dim Temp As String
            Temp = Mobile
            ' The shared Mobile field itself is rewritten here. "03123456" becomes "961" plus
            ' "3123456", giving "9613123456". Any other 8-digit number, such as "71123456", gets
            ' "961" in front. Longer numbers stay as they are. Shorter ones jump to the label, so
            ' no SMS is built or sent.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" + Mobile.Substring(1, 7)
            ElseIf Mobile.Length = 8 Then
                Mobile = "961" + Mobile
            ElseIf Mobile.Length > 8 Then
                Mobile = Mobile
            Else
                GoTo line
            End If

            ' When total-balance is unchecked, no amounts are added and the message is only the
            ' greeting plus whatever SMS_BODY already holds.
            If RB_Total_Balance.Checked = True Then
                If CB_Split_Charges.Checked = False Then
                    ' SMS_BODY is appended to, not replaced, so any text it already holds stays at
                    ' the front.
                    SMS_BODY += vbNewLine & " Total " & Frm_Main.Main_Currency_Label & ": " & T_P_Selling_Price.Text
                    ' Each balance line appears only when that balance is nonzero. A zero money or
                    ' gold balance simply leaves its line out.
                    If Balance_After <> 0 Then
                        SMS_BODY += vbNewLine & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After
                    End If
                    If Balance_After_Gold <> 0 Then
                        SMS_BODY += vbNewLine & " Balance Gold " & Frm_Main.Main_Currency_Label & ": " & Balance_After_Gold
                    End If
                Else
                    ' Split orders report the money total and the gold total on separate lines.
                    SMS_BODY += vbNewLine & " Total " & Frm_Main.Main_Currency_Label & ": " & T_Total_Money.Text
                    SMS_BODY += vbNewLine & " Total Gold " & Frm_Main.Main_Currency_Label & ": " & T_Total_Gold_995.Text
                    If Balance_After <> 0 Then
                        SMS_BODY += vbNewLine & " Balance " & Frm_Main.Main_Currency_Label & ": " & Balance_After
                    End If
                    If Balance_After_Gold <> 0 Then
                        SMS_BODY += vbNewLine & " Balance Gold " & Frm_Main.Main_Currency_Label & ": " & Balance_After_Gold
                    End If
                End If
            End If

            ' The client name from the form comes after "Dear ", and the body after a space.
            Message_Body = "Dear " & T_Client_Name.Text & " " & SMS_BODY

            Dim RESULT As String
            ' Numbers that begin with "961", including every 8-digit number prefixed above, use
            ' the first send method. Every other number uses the international one.
            If Mobile.StartsWith("961") Then
                RESULT = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, Message_Body, Frm_Main.Sender_ID)
            Else
            RESULT= Cls_Send_SMS_Broadnet.FnSendSMSType_International(Bulk_ID, Mobile, Message_Body, Frm_Main.Sender_ID)
            End If
' Numbers too short to format land here and skip the send.
line:
        Catch ex As Exception
        End Try
    End Sub
    Sub Filter_CB_Check()

        ' Reloads the order details, so the view reflects the current filter choices.
        Load_PO_Details()
    End Sub
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click
        ' The filter allows any file. If the dialog is cancelled or the file is not an image,
        ' Image.FromFile throws, the Catch drops the error, and the gallery keeps its previous
        ' image.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        Try
            ' The full path and the bare file name are kept in the form fields Directory and
            ' File_Name.
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Zoom
        Catch ex As Exception
        End Try
    End Sub
    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles BP_Capture_Image.Click
        ' Receiver is set before Show, so the value is in place when the capture form opens.
        Frm_Capture_Image.Receiver = "Production Order New"
        Frm_Capture_Image.Show()
    End Sub
    Private Sub B_Delete_Program_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        ' Delete is the second button and the default, so pressing Enter cancels.
        If Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to Delete the Product along with its details ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
            Try
                ' Closing first makes sure the Open below does not fail on a connection left open
                ' elsewhere.
                con.Close()
            Catch ex As Exception
            End Try
            sql = "Select Count(*)  From Production_Details where PO_ID=@PO_Number
                and delete_Flag ='0'
             
            "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_Number", T_PO_Number.Text)
            adp = New SqlDataAdapter(cmd)
            Dim LDT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(LDT)
            con.Close()
            ' An order that still has any live item (delete_Flag '0') is refused, so items must be
            ' deleted before their order.
            If LDT.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Need to delete all items under this production order first")
                Exit Sub
            End If
            ' The order is soft-deleted. The row stays, marked with the upper-cased login name and
            ' the time as a string.
            sql = " update Production_Order set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @PO_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@PO_ID", If(PO_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' After deleting, the form goes through the Back handler, since the current order no
            ' longer applies.
            B_Back_Click(Nothing, Nothing)
        End If
    End Sub
    Sub Load_Pending_Products()
        ' Closes con first, ignoring any error, so that the query's Open works even if a previous
        ' call left the connection open.
        Try
            con.Close()
        Catch ex As Exception
        End Try
        Load_Pending_Products_Query()
    End Sub
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        ' Every change of category selection runs Fetch_Category again.
        Fetch_Category()
    End Sub
End Class
