' Handles the billing end of a polish order form: items staged in DG_Buffer are either turned into
' a saved invoice or handed back to the client's pending orders. B_General_Bill_Click writes the
' Polish_Orders header, links the detail rows to it by entry date, posts the debit to the client
' statement and balance, then calls Print_Invoice, which refills the Z_Polish table that the
' printouts read. The discount percentage and the total are kept in step by Trigger_Discount and
' B_Discount_Click, and the dis flag decides which of the two drives the other. The save_operation
' and receiver fields decide whether closing the form returns unbilled items to pending orders.
Imports System.Data.SqlClient
Imports System.IO

Imports Microsoft.VisualBasic

Partial Public Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Gives the selected buffer row back to the pending order it came from. The quantity in column
    ''' 4 is added back onto the Polish_Pending_Order row whose ID is in column 6, and that order is
    ''' flagged pending again. Then the detail row identified by S_O_ID is soft-deleted with reason
    ''' Return. Both grids are reloaded afterwards, so the quantity shows as pending again and
    ''' leaves the buffer.
    ''' </summary>
    Private Sub B_Return_Pending_Order_Click(sender As Object, e As EventArgs) Handles B_Return_Pending_Order.Click

        Dim response = Cls_Other_Functions.LocalizedMsgBox("Are you sure you want to update the Return the Selected Item to Pending Orders?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
        If response = vbYes Then
            Dim q As String
            ' The quantity is sent as text and cast to decimal in SQL, so the cell must hold a
            ' number that SQL Server can convert.
            q = DG_Buffer.Item(4, DG_Buffer.SelectedRows(0).Index).Value.ToString
            sql = "Update Polish_Pending_Order set pending_qty= pending_qty + CAST(@Qty AS decimal(38,10)),pending_Flag='1' where ID = @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = q
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Buffer.Item(6, DG_Buffer.SelectedRows(0).Index).Value.ToString
            ' Each command opens and closes the shared connection itself, so con has to be closed
            ' when this handler starts.
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "Update  Polish_Order_Details set  Reason='Return',Delete_Flag ='1', Delete_Date =@Delete_Date, Delete_User=@Delete_User where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
            cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = S_O_ID
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_Sales_Order_Details()
            Load_Client_Pending_Orders()

            T_Selected_Unit_Price.Clear()
            P_Buffer.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' When a new order is closed without being billed (save_operation still 0), every staged item
    ''' is returned the same way as in B_Return_Pending_Order_Click. Here the detail ID comes from
    ''' column 1 instead of S_O_ID. The RowCount &lt;&gt; 1 test skips the work when the grid holds
    ''' only its last row.
    ''' </summary>
    Private Sub Frm_Operations_Import_Export_New_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If save_operation = 0 And receiver = "NEW" And DG_Buffer.RowCount <> 1 Then

            ' Any failure ends the loop silently. Rows after the failing one keep their staged
            ' state, and the form still closes.
            Try

                Dim i As Integer = 0
                Dim q As String

                ' Do...Loop Until runs over rows 0 through RowCount - 2 and leaves the final grid
                ' row out. With 3 rows, i takes 0 and 1, and the loop stops when i reaches 2.
                Do
                    q = DG_Buffer.Item(4, i).Value.ToString
                    sql = "Update Polish_Pending_Order set pending_qty= pending_qty + CAST(@Qty AS decimal(38,10)),pending_Flag='1' where ID = @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = q
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Buffer.Item(6, i).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    sql = "Update  Polish_Order_Details set  Reason='Return',Delete_Flag ='1', Delete_Date =@Delete_Date, Delete_User=@Delete_User where id =@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Delete_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Delete_User", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = DG_Buffer.Item(1, i).Value.ToString
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i = i + 1
                Loop Until i = DG_Buffer.RowCount - 1

            Catch ex As Exception

            End Try
        End If

        ' Refreshes the pending list on the extended screen so that returned quantities appear
        ' there too.
        If Frm_Main.Services_Extended_Screen = "1" Then
            Frm_Operations_Polish_Order_Extended_Screen.load_pending_orders()
        End If


    End Sub
    ''' <summary>
    ''' Closing runs the FormClosing handler, so an unbilled new order has its items returned to
    ''' pending orders at this point.
    ''' </summary>
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
    Private Sub DG1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG1.CellContentClick

    End Sub

    Private Sub DG2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG2.CellContentClick

    End Sub

    ''' <summary>
    ''' Resolves the chosen employee name to its Setup_Employee ID in E_ID. A missing match or any
    ''' error leaves E_ID empty, and B_General_Bill_Click later replaces an empty E_ID with 1.
    ''' </summary>
    Private Sub CB_D_Employee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_D_Employee.SelectedIndexChanged
        Try


            sql = "Select ID from Setup_Employee where Employee =@Employee and Delete_Flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = CB_D_Employee.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count > 0 Then
                E_ID = dt.Rows(0)("ID")
            Else
                E_ID = ""
            End If

        Catch ex As Exception
            E_ID = ""
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. It accepts a digit only
    ''' when the text with that digit appended is at most 100. With "10" typed, "0" gives 100 and is
    ''' kept, while "5" gives 105 and is dropped. Every other key, backspace included, is swallowed.
    ''' </summary>
    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs)
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                If CType(T_Discount.Text & e.KeyChar.ToString, Double) <= 100 Then
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause. T_Discount_TextChanged_1 is the handler bound to the textbox, and it
    ''' makes the same call.
    ''' </summary>
    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs)
        Trigger_Discount()
    End Sub
    ''' <summary>
    ''' Recomputes T_Total from T_Subtotal and the discount percentage while dis is 0. Once
    ''' B_Discount_Click sets dis to 1, the total is left as typed. Example: a subtotal of 250 with
    ''' a discount of 12 gives 250 - 250 * 0.01 * 12 = 220. Parse errors from non-numeric text are
    ''' swallowed, which leaves the previous total in place.
    ''' </summary>
    Sub Trigger_Discount()
        Try
            ' Empty fields become 0 so that the Double conversions below have something to parse.
            If T_Subtotal.Text = "" Then
                T_Subtotal.Text = "0"
            End If
            If T_Total.Text = "" Then
                T_Total.Text = "0"
            End If
            If dis = 0 Then
                If T_Discount.Text = "" Then
                    ' Setting the text raises TextChanged again. That re-enters this method with 0
                    ' and recalculates the same total.
                    T_Discount.Text = "0"
                    T_Total.Text = T_Subtotal.Text
                Else
                    T_Total.Text = CType(T_Subtotal.Text, Double) - (CType(T_Subtotal.Text, Double) * 0.01 * CType(T_Discount.Text, Double))
                    ' The total is kept as text, so it is rounded to two decimals by parsing it
                    ' back.
                    T_Total.Text = Math.Round(CType(T_Total.Text, Double), 2)
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works the other way round from Trigger_Discount: it derives the percentage from a total
    ''' entered by hand. Example: a subtotal of 200 and a total of 170 give (200 - 170) / (200 *
    ''' 0.01) = 15. dis is set to 1 first because writing T_Discount.Text fires TextChanged. Without
    ''' that, Trigger_Discount would overwrite the typed total with one computed from the rounded
    ''' percentage.
    ''' </summary>
    Private Sub B_Discount_Click(sender As Object, e As EventArgs) Handles B_Discount.Click
        dis = 1
        T_Discount.Text = (CType(T_Subtotal.Text, Double) - CType(T_Total.Text, Double)) / (CType(T_Subtotal.Text, Double) * 0.01)
        T_Discount.Text = Math.Round(CType(T_Discount.Text, Double), 2)
        ' Locks the field so the derived percentage cannot be edited, since with dis at 1 a new
        ' value would no longer change the total.
        T_Discount.Enabled = False
    End Sub

    Private Sub T_Discount_TextChanged_1(sender As Object, e As EventArgs) Handles T_Discount.TextChanged
        Trigger_Discount()
    End Sub

    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick

    End Sub

    ''' <summary>
    ''' Allows digits, backspace (code 8) and a single decimal point (code 46). A second point is
    ''' rejected once the text already contains one. Pasted text does not pass through KeyPress, so
    ''' it is not filtered here.
    ''' </summary>
    Private Sub T_Selected_Unit_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selected_Unit_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selected_Unit_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows every key press, so the client name can only be set from code.
    ''' </summary>
    Private Sub T_Client_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Turns the staged items into an invoice, or only prints and closes when receiver is PRINT. A
    ''' grid with RowCount 1 holds no billable rows, which matches the loops elsewhere that stop
    ''' before the last row.
    ''' </summary>
    Private Sub B_General_Bill_Click(sender As Object, e As EventArgs) Handles B_General_Bill.Click

        If DG_Buffer.RowCount = 1 Then
            Cls_Other_Functions.LocalizedMsgBox("No items were found for generate Bill", vbExclamation, "")

        Else

            ' Hides the button so a second click cannot start another invoice while this one runs.
            B_General_Bill.Visible = False


            If receiver = "PRINT" Then
                Print_Invoice()
                Me.Close()

            Else
                If T_Discount.Text = "" Then
                    T_Discount.Text = "0"
                End If
                ' A total that differs from the subtotal while the discount is 0 means the total
                ' was typed directly. The percentage is therefore derived from it before saving.
                If T_Subtotal.Text <> T_Total.Text And T_Discount.Text = "0" Then
                    B_Discount_Click(Nothing, Nothing)

                End If

                ' Reads the client's balance before this invoice and the client's Skip_Bill flag.
                ' T_C_ID must match an existing client, because row 0 is read without a check.
                sql = "Select Account_Balance, Skip_Bill from Clients where id=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                T_Balance.Text = dt.Rows(0)(0)
                Skip_Flag = dt.Rows(0)(1).ToString.Trim


                ' When no employee was chosen, or the lookup failed, the order is recorded under
                ' employee ID 1.
                If E_ID = "" Then
                    E_ID = "1"
                End If

                ' SCOPE_IDENTITY() returns the new header's identity from this batch.
                ' ExecuteScalar puts it in O_ID, which every later step uses.
                sql = " Insert into Polish_Orders (E_ID,Operation_Day,Operation_Day_Order_Id,Shift_Id,Counter,
                    Entry_Date,C_ID,Subtotal,Discount,Total,Vat_Percentage,Total_VAT,Total_TTC,
                    Promotion,Delivery_Status,Modified_By) values 
(@E_ID,@Operation_Day,@Operation_Day_Order_Id,@Shift_Id,@Counter,
                    @Entry_Date,@C_ID,@Subtotal,@Discount,@Total,@Vat_Percentage,@Total_VAT,@Total_TTC,
            @Promotion,@Delivery_Status,@Modified_By); SELECT SCOPE_IDENTITY()
                        "
                cmd = New SqlCommand(sql, con)

                cmd.Parameters.Add("@E_ID", SqlDbType.NVarChar).Value = E_ID
                cmd.Parameters.Add("@Operation_Day", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day
                cmd.Parameters.Add("@Operation_Day_Order_Id", SqlDbType.NVarChar).Value = Frm_Main.Operation_Day_Order_ID
                cmd.Parameters.Add("@Shift_Id", SqlDbType.NVarChar).Value = Frm_Main.Shift_Id
                cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Frm_Main.Counter
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = T_Subtotal.Text
                cmd.Parameters.Add("@Discount", SqlDbType.NVarChar).Value = T_Discount.Text
                cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = VAT_Percentage
                cmd.Parameters.Add("@Total_VAT", SqlDbType.NVarChar).Value = T_Total_VAT.Text
                cmd.Parameters.Add("@Total_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text
                cmd.Parameters.Add("@Promotion", SqlDbType.NVarChar).Value = "0"
                cmd.Parameters.Add("@Delivery_Status", SqlDbType.NVarChar).Value = "Pending"
                cmd.Parameters.Add("@Modified_By", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
                con.Open()
                O_ID = cmd.ExecuteScalar()
                con.Close()

                ' Sets the header's O_ID column to its own identity, together with the order image
                ' when one is shown. The image goes through ResizeAndPadImage, or its compressing
                ' variant when Frm_Main.Compress_Images is 1, and is stored as JPEG bytes.
                If PB_Image.BackgroundImage IsNot Nothing Then


                    sql = " Update Polish_Orders set
                            Image_DB=@Image_DB,
                            O_ID=@O_ID
                            Where ID=@ID  "
                    Dim mstream As New System.IO.MemoryStream()

                    Dim originalImage As Bitmap = New Bitmap(PB_Image.BackgroundImage) ' Load your original image

                    Dim newImage As Image

                    If Frm_Main.Compress_Images <> "1" Then


                        newImage = Cls_Other_Functions.ResizeAndPadImage(originalImage, 1)
                    Else
                        newImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalImage, 1, 500)
                    End If

                    newImage.Save(mstream, Imaging.ImageFormat.Jpeg)

                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = mstream.ToArray()
                    cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = O_ID
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = O_ID
                    cmd.ExecuteNonQuery()
                    con.Close()
                    mstream.Dispose()
                    mstream.Flush()
                Else
                    sql = " Update Polish_Orders set
                            O_ID=@O_ID
                            Where ID=@ID  "
                    con.Open()
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = O_ID
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = O_ID
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' Links detail rows to the header through the form's entry timestamp text, so
                ' every detail row with that Entry_Date gets this O_ID. VAT is computed per row in
                ' SQL: a Total_Price of 50 at 11 percent gives a VAT_Amount of 5.5 and a Total_TTC
                ' of 55.5.
                sql = "Update Polish_Order_Details set O_ID=@O_ID, Vat_Percentage=@Vat_Percentage ,
                    VAT_Amount=Total_Price * 0.01* CAST(@VAT AS decimal(38,10))
                    ,Total_TTC= ((Total_Price * 0.01* CAST(@VAT AS decimal(38,10))) + Total_Price)
                    where Entry_Date=@Entry_Date"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = O_ID
                cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = VAT_Percentage
                cmd.Parameters.Add("@VAT", SqlDbType.NVarChar).Value = VAT_Percentage
                cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Keeps the balance from before the invoice for the statement's balance_before
                ' column.
                Dim T_Balance_Temp = T_Balance.Text

                ' Clients with Skip_Bill set to 1 are not charged, and their balance stays as it
                ' was. For other clients the taxed total is added, so a balance of 100 plus 55.5
                ' becomes 155.5.
                If Skip_Flag = "1" Then
                    T_Balance.Text = T_Balance_Temp
                Else
                    T_Balance.Text = CType(T_Balance.Text, Double) + CType(T_Total_TTC.Text, Double)
                End If


                ' A statement line is written in both cases, with the TTC as the debit. For
                ' skipped clients, balance_before and balance_after are equal. R_ID ties the line
                ' to the order.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,
                        balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_date,@Debit,'0',@Balance_Before,
                 @Balance_After,'INVOICE SERVICE',@C_ID,@R_ID,'2')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Entry_date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
                cmd.Parameters.Add("@Debit", SqlDbType.NVarChar).Value = T_Total_TTC.Text
                cmd.Parameters.Add("@Balance_Before", SqlDbType.NVarChar).Value = T_Balance_Temp
                cmd.Parameters.Add("@Balance_After", SqlDbType.NVarChar).Value = T_Balance.Text
                cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = O_ID
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' Raises the stored account balance in SQL by the same amount, only for billed
                ' clients, so it matches balance_after above.
                If Skip_Flag <> "1" Then

                    sql = " Update clients set Last_Transaction_Date=@Last_Transaction_Date,Account_Balance = Account_Balance +CAST(@Amount AS decimal(38,10)) where ID=@ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Last_Transaction_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    cmd.Parameters.Add("@Amount", SqlDbType.NVarChar).Value = T_Total_TTC.Text
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = T_C_ID.Text
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
                ' Marks the order as saved so that FormClosing does not return its items to
                ' pending orders when Me.Close runs below.
                save_operation = 1

                ' Opens the receipt voucher prefilled with the client's balance after the invoice,
                ' so payment can be taken straight away.
                If CB_Invoice_Settlement.Checked = True Then
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = T_C_ID.Text
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client.Text
                    Frm_Accounts_Client_Receipt_Voucher.Balance_Before = T_Balance.Text
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = T_Balance.Text
                    Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                    Frm_Accounts_Client_Receipt_Voucher.Address = Address
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                End If

                ' Print_Invoice reads O_ID, T_Balance and the buffer, so it has to run after the
                ' saves above have set them.
                Print_Invoice()

                If CB_Send_SMS.Checked = True Then
                    Send_SMS_To_Client()
                End If

                Me.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Sends the client a text made of SMS_Body plus the updated balance through
    ''' Cls_Send_SMS_Broadnet. Bulk_ID is the highest Bulk_ID in Bulk_SMS_Details plus one. When the
    ''' table is empty, MAX returns NULL, its cell reads as an empty string, and Bulk_ID becomes 1.
    ''' All errors are swallowed.
    ''' </summary>
    Sub Send_SMS_To_Client()

        Try
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()

            ' Reads the result back through DG_TEMP rather than from the table directly, so
            ' DG_TEMP's contents are replaced.
            DG_TEMP.DataSource = DT
            Bulk_ID = DG_TEMP.Item(0, 0).Value.ToString

            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CType(Bulk_ID, Integer) + 1
            End If

            Dim BROADNET_FEEDBACK_MSG As String
            Dim T_Mobile_Temp As String = Mobile

            ' Eight-character numbers get the prefix 961. A number starting with 03 loses its
            ' leading 0 first, so 03123456 becomes 9613123456, while 71123456 becomes 96171123456.
            ' Any other length skips sending. Mobile itself is overwritten with the prefixed form.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)

            ElseIf Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            Else
                GoTo ENDNIG
            End If
            If T_Client.Text = "" Then T_Client.Text = "Valuable Customer"
            If Settings_Balance = "" Then Settings_Balance = "0"
            Dim T_Balance_MSG = "Balance(" & Frm_Main.Main_Currency_Label & "):" & T_Balance.Text

            ' Appends to the shared SMS_Body field, so the balance line stays in it after this
            ' call.
            SMS_Body += vbCrLf & T_Balance_MSG

            BROADNET_FEEDBACK_MSG = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, "Dear " & T_Client.Text & " " & SMS_Body, Frm_Main.Sender_ID)

ENDNIG:
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the Z_Polish table with one row per staged item, each row carrying the order header
    ''' values, then opens whichever printouts are ticked. Truncating first means Z_Polish holds
    ''' only the invoice being printed.
    ''' </summary>
    Sub Print_Invoice()

        sql = " Truncate table Z_Polish"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim i As Int16

        If Frm_Main.Quote_Management = "1" Then

            Try
                sql = "SELECT TOP (1) Quote
FROM     Display_Quote
ORDER BY NEWID()"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()

                sql = "Update Display Set Line3=@Line"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Line", SqlDbType.NVarChar).Value = dt.Rows(0).ItemArray(0).ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch
                Try
                    con.Close()
                Catch
                End Try
            End Try

            Try
                sql = "SELECT TOP (1) Quote
FROM     Display_Quote2
ORDER BY NEWID()"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()

                sql = "Update Display Set Line2=@Line"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Line", SqlDbType.NVarChar).Value = dt.Rows(0).ItemArray(0).ToString
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch
                Try
                    con.Close()
                Catch
                End Try
            End Try
        End If

        ' Like the other buffer loops, this covers rows 0 through Rows.Count - 2. i is an Int16,
        ' which holds at most 32767.
        i = 0
        Do
            sql = "insert into Z_Polish (R_ID,Image_DB,Address,MOF,O_ID,Description,Price,Qty,Total_Price,C_ID,Client,Entry_Date,
                Subtotal,Discount,Total,Balance,
                Vat_Percentage,VAT_Amount,Total_After_VAT,Total_VAT_AMOUNT,TOTAL_TTC) values (@R_ID,@Image_DB,@Address,@MOF,@O_ID,@Description,@Price,@Qty,@Total_Price,@C_ID,@Client,@Entry_Date,
                @Subtotal,@Discount,@Total,@Balance,
                @Vat_Percentage,@VAT_Amount,@Total_After_VAT,@Total_VAT_AMOUNT,@TOTAL_TTC)"


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Address", SqlDbType.NVarChar).Value = Address
            cmd.Parameters.Add("@MOF", SqlDbType.NVarChar).Value = MOF
            cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = O_ID
            ' R_ID is O_ID wrapped in asterisks, so 125 becomes *125*.
            cmd.Parameters.Add("@R_ID", SqlDbType.NVarChar).Value = "*" & O_ID & "*"
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG_Buffer.Item("Description", i).Value.ToString
            cmd.Parameters.Add("@Price", SqlDbType.NVarChar).Value = DG_Buffer.Item("Price", i).Value.ToString
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG_Buffer.Item("Qty", i).Value.ToString
            cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG_Buffer.Item("Total_Price", i).Value.ToString
            cmd.Parameters.Add("@C_ID", SqlDbType.NVarChar).Value = T_C_ID.Text
            cmd.Parameters.Add("@Client", SqlDbType.NVarChar).Value = T_Client.Text
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = T_Entry_Date_Time.Text
            cmd.Parameters.Add("@Subtotal", SqlDbType.NVarChar).Value = T_Subtotal.Text
            cmd.Parameters.Add("@Discount", SqlDbType.NVarChar).Value = T_Discount.Text
            cmd.Parameters.Add("@Total", SqlDbType.NVarChar).Value = T_Total.Text
            cmd.Parameters.Add("@Balance", SqlDbType.NVarChar).Value = T_Balance.Text
            cmd.Parameters.Add("@Vat_Percentage", SqlDbType.NVarChar).Value = DG_Buffer.Item("Vat_Percentage", i).Value.ToString
            cmd.Parameters.Add("@VAT_Amount", SqlDbType.NVarChar).Value = DG_Buffer.Item("VAT_Amount", i).Value.ToString
            ' Total_After_VAT comes from column index 9, while the other item values are looked up
            ' by column name, so reordering the grid columns changes this value.
            cmd.Parameters.Add("@Total_After_VAT", SqlDbType.NVarChar).Value = DG_Buffer.Item(9, i).Value.ToString
            cmd.Parameters.Add("@Total_VAT_AMOUNT", SqlDbType.NVarChar).Value = T_Total_VAT.Text
            cmd.Parameters.Add("@TOTAL_TTC", SqlDbType.NVarChar).Value = T_Total_TTC.Text


            ' The order image is processed again for every row, the same way as when saving. When
            ' there is no image or processing throws, a 100 by 100 white JPEG is stored instead,
            ' so Image_DB always receives bytes.
            Dim mstream As New System.IO.MemoryStream()
            Try


                Dim originalImage As Bitmap = New Bitmap(PB_Image.BackgroundImage) ' Load your original image

                Dim newImage As Image

                If Frm_Main.Compress_Images.Trim() <> "1" Then


                    newImage = Cls_Other_Functions.ResizeAndPadImage(originalImage, 1)
                Else
                    newImage = Cls_Other_Functions.ResizeAndPadImageWithCompression(originalImage, 1, 500)


                End If

                newImage.Save(mstream, Imaging.ImageFormat.Jpeg)


            Catch
                Dim blankImage As New Bitmap(100, 100) ' Set your desired dimensions
                Using g As Graphics = Graphics.FromImage(blankImage)
                    g.Clear(Color.White)
                End Using


                blankImage.Save(mstream, Imaging.ImageFormat.Jpeg)

            End Try
            cmd.Parameters.Add("@image_DB", SqlDbType.Image).Value = mstream.ToArray()
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1

        Loop Until i = DG_Buffer.Rows.Count - 1
        ' The A4 form is given O_ID to find this order. The receipt and label printouts use their
        ' own methods.
        If CB_Print_A4.Checked Then
            Frm_Print_Plish.O_ID = O_ID
            Frm_Print_Plish.Show()

        End If
        If CB_Print_Invoice_Receipt.Checked = True Then
            Print_Invoice_Receipt()
        End If

        ' Sets save_operation here as well, so the PRINT path through B_General_Bill_Click also
        ' closes without returning items.
        save_operation = 1
        If CB_Polish_Label.Checked = True Then
            Print_Label()

        End If
    End Sub

End Class
