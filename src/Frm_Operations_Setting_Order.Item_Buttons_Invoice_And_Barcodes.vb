' Runs the item, barcode and invoice steps for a setting order. Every handler shares the
' form-level sql, cmd, adp and con fields, and each database step follows the same pattern: build
' the command, open the connection, execute, then close. Items get label text of the form
' "*10000<ID>*", and the item-scan handler strips a leading "10000" to find that ID again.
' Scanning an order barcode with the "20000" prefix loads Entry_Date, C_ID and Mobile, which item
' inserts and invoice generation use later. Invoice generation assigns an invoice number, posts a
' debit to the client statement and closes the order once no pending items remain.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Web
Imports SyriLix.Cls_Other_Functions
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Setting_Order
    Inherits Form

    ''' <summary>
    ''' Only description and before-weight are required here, while the update handler also requires
    ''' an employee. Blank optional fields are set to "0" or "Pending" before the insert, and the
    ''' visible text boxes are changed to match. After the insert the label is printed, the grid is
    ''' reloaded and the editor is cleared.
    ''' </summary>
    Private Sub B_Add_Item_Click_1(sender As Object, e As EventArgs) Handles B_Add_Item.Click

        If CB_D_Item_Description.Text = "" Then
            LocalizedMsgBox("Item Description is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_D_Weight_Before.Text = "" Then
            LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
            Exit Sub

        End If

        ' The default matters because invoice generation closes an order only when it has no rows
        ' left with status Pending.
        If CB_D_Status.Text = "" Then
            CB_D_Status.Text = "Pending"
        End If

        ' These four defaults give each weight and charge column the text "0" rather than an empty
        ' string.
        If T_D_Weight_After.Text = "" Then
            T_D_Weight_After.Text = "0"
        End If
        If T_D_Weight_CT.Text = "" Then
            T_D_Weight_CT.Text = "0"
        End If
        If T_D_Weight_Loss.Text = "" Then
            T_D_Weight_Loss.Text = "0"
        End If
        If T_D_Charge.Text = "" Then
            T_D_Charge.Text = "0"
        End If


        ' This timestamp is stored on the row.
        Entry_Date_Time = Now
        ' The batch ends with SELECT SCOPE_IDENTITY(), so ExecuteScalar returns the identity of
        ' the row this statement just inserted. Qty_Used and Delete_Flag both start as '0'.
        sql = " Insert into Setting_Order_Items(O_ID,Entry_Date,Entry_Date_Time,C_ID,Description,Employee, Weight_Before,Weight_After,Weight_CT,Loss, Charge,Status,Qty_Used,Delete_Flag) values ( @O_ID, @Entry_Date, @Entry_Date_Time, @C_ID, @Description, @Employee, @Weight_Before, @Weight_After, @Weight_CT, @Loss, @Charge, @Status ,'0'  ,'0' ); Select SCOPE_IDENTITY() "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
        ' If(x, "") sends an empty string when the shared field is Nothing, for example before any
        ' order has been loaded by barcode.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@Entry_Date_Time", If(Entry_Date_Time, ""))
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Description", CB_D_Item_Description.Text)
        cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
        cmd.Parameters.AddWithValue("@Weight_Before", T_D_Weight_Before.Text)
        cmd.Parameters.AddWithValue("@Weight_After", T_D_Weight_After.Text)
        cmd.Parameters.AddWithValue("@Weight_CT", T_D_Weight_CT.Text)
        cmd.Parameters.AddWithValue("@Loss", T_D_Weight_Loss.Text)
        cmd.Parameters.AddWithValue("@Charge", T_D_Charge.Text)
        cmd.Parameters.AddWithValue("@Status", CB_D_Status.Text)
        con.Open()
        ' The Finally closes the connection even if the insert throws, and the exception still
        ' goes up to the caller.
        Try
            Order_Item_ID = cmd.ExecuteScalar().ToString()
        Finally
            con.Close()
        End Try

        ' For new ID 57 this gives "*1000057*". The scan handler accepts "1000057", and
        ' Substring(5) gives back "57".
        Z_Order_Item_ID = "*10000" + Order_Item_ID + "*"
        Print_Order()

        Load_Order_Items()
        Clear_Order_Item_Fields()

    End Sub

    ''' <summary>
    ''' Asks for confirmation first and validates only after Yes. If validation fails, the user sees
    ''' the message and nothing is written.
    ''' </summary>
    Private Sub B_Update_Item_Click(sender As Object, e As EventArgs) Handles B_Update_Item.Click
        Dim MSG1, MSG2, MSG3, response_msg As Object
        MSG1 = "Are you sure you want to Update the selected order item ?"
        MSG2 = vbYesNo + vbCritical + vbDefaultButton2
        MSG3 = "Confirm Update !"
        response_msg = LocalizedMsgBox(MSG1, MSG2, MSG3)
        If response_msg = vbYes Then
            If CB_D_Item_Description.Text = "" Then
                LocalizedMsgBox("Item Description is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf CB_D_Employee.Text = "" Then
                LocalizedMsgBox("Employee is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf T_D_Weight_Before.Text = "" Then
                LocalizedMsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf CB_D_Status.Text = "Completed" AndAlso (T_D_Weight_After.Text = "" OrElse CInt(T_D_Weight_After.Text) = 0) Then
                LocalizedMsgBox("Weight Can't be 0", MsgBoxStyle.Information, "")
                Exit Sub

            End If

            If CB_D_Status.Text = "" Then
                CB_D_Status.Text = "Pending"
            End If

            If T_D_Weight_After.Text = "" Then
                T_D_Weight_After.Text = "0"
            End If
            If T_D_Weight_CT.Text = "" Then
                T_D_Weight_CT.Text = "0"
            End If
            If T_D_Weight_Loss.Text = "" Then
                T_D_Weight_Loss.Text = "0"
            End If
            If T_D_Charge.Text = "" Then
                T_D_Charge.Text = "0"
            End If
            If T_Qty_Used.Text = "" Then
                T_Qty_Used.Text = "0"
            End If
            ' Stone_Price is a form field filled outside this handler. It defaults to "0" so the
            ' CDbl below has a number to convert.
            If Stone_Price = "" Then
                Stone_Price = "0"
            End If

            ' The stored total is stone price plus charge. For example, 150 + 25 gives 175.
            Total_Price = CDbl(Stone_Price) + CDbl(T_D_Charge.Text)

            ' The WHERE uses Order_Item_ID, which the barcode scan sets to the item loaded into
            ' the editor.
            sql = " Update Setting_Order_Items set Description = @Description ,Employee = @Employee , Weight_Before = @Weight_Before,Weight_After= @Weight_After,Weight_CT= @Weight_CT ,Loss= @Loss , Total_Price=@Total_Price,Charge=@Charge,Stone_Price=@Stone_Price ,Qty_Used=@Qty_Used ,Status=@Status where ID=@ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", CB_D_Item_Description.Text)
            cmd.Parameters.AddWithValue("@Employee", CB_D_Employee.Text)
            cmd.Parameters.AddWithValue("@Weight_Before", T_D_Weight_Before.Text)
            cmd.Parameters.AddWithValue("@Weight_After", T_D_Weight_After.Text)
            cmd.Parameters.AddWithValue("@Weight_CT", T_D_Weight_CT.Text)
            cmd.Parameters.AddWithValue("@Loss", T_D_Weight_Loss.Text)
            cmd.Parameters.AddWithValue("@Total_Price", If(Total_Price, ""))
            cmd.Parameters.AddWithValue("@Charge", T_D_Charge.Text)
            cmd.Parameters.AddWithValue("@Stone_Price", If(Stone_Price, ""))
            cmd.Parameters.AddWithValue("@Qty_Used", T_Qty_Used.Text)
            cmd.Parameters.AddWithValue("@Status", CB_D_Status.Text)
            cmd.Parameters.AddWithValue("@ID", If(Order_Item_ID, ""))

            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' Completing an item also overwrites its Entry_Date_Time with the current time, then
            ' calls Add_To_Invoice, so completed items reach the invoice side.
            If CB_D_Status.Text = "Completed" Then


                sql = "Update Setting_Order_Items Set  Entry_Date_Time=@Entry_Date_Time where ID=@ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date_Time", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", If(Order_Item_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Add_To_Invoice()

            End If

            Load_Order_Items()


            ' total_price_orders is a String, and each + converts it to Double for the addition
            ' and stores the result back as text. The loop sums grid column 8, which the scan
            ' handler treats as Charge, and stops before the last grid row. For charges 25 and 40
            ' in a three-row grid, i runs 0 and 1, giving "65". Any exception ends the summing and
            ' keeps what was added so far.
            Dim total_price_orders As String = "0"

            Try

                Dim i As Integer = 0
                Do

                    total_price_orders = total_price_orders + CDbl(DG_Order_Items(8, i).Value.ToString())
                    i += 1
                Loop Until i = DG_Order_Items.Rows.Count - 1

            Catch
            End Try


            ' The summed item charges become the parent order's Charge.
            sql = "Update Setting_Orders set Charge=@Charge where o_ID=@O_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Charge", total_price_orders)
            cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Returns the button bar to add mode, as the delete handler also does.
            Clear_Order_Item_Fields()
            B_Add_Item.Visible = True
            B_Update_Item.Visible = False
            B_Print_Order_Item.Visible = False
            B_Delete_Item.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Soft delete: the row stays in the table with Delete_Flag '1', plus the time and the
    ''' upper-cased login name. The pending-item count in invoice generation filters on
    ''' delete_Flag='0', so deleted items cannot keep an order open.
    ''' </summary>
    Private Sub B_Delete_Item_Click_1(sender As Object, e As EventArgs) Handles B_Delete_Item.Click
        Dim MSG1, MSG2, MSG3, response_msg As Object
        MSG1 = "Are you sure you want to Delete the selected Entry ?"
        MSG2 = vbYesNo + vbCritical + vbDefaultButton2
        MSG3 = "Confirm Delete !"
        response_msg = LocalizedMsgBox(MSG1, MSG2, MSG3)
        If response_msg = vbYes Then
            sql = "Update Setting_Order_Items set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID= @ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper())
            cmd.Parameters.AddWithValue("@ID", If(Order_Item_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Load_Order_Items()
            Clear_Order_Item_Fields()
            B_Add_Item.Visible = True
            B_Update_Item.Visible = False
            B_Delete_Item.Visible = False
            B_Print_Order_Item.Visible = False

        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Load_Pending_Orders()
    End Sub

    ''' <summary>
    ''' Turns the gap between subtotal and total into a percentage of the subtotal. For subtotal 200
    ''' and total 170, (200 - 170) / (200 * 0.01) = 15. The result is rounded to two places and the
    ''' box is locked; dis is set to 1.
    ''' </summary>
    Private Sub B_Discount_Click(sender As Object, e As EventArgs) Handles B_Discount.Click
        dis = 1
        T_Discount.Text = (CDbl(T_Subtotal.Text) - CDbl(T_Total.Text)) / (CDbl(T_Subtotal.Text) * 0.01)
        T_Discount.Text = Math.Round(CDbl(T_Discount.Text), 2)
        T_Discount.Enabled = False
    End Sub

    Private Sub B_Generate_Invoice_Click(sender As Object, e As EventArgs) Handles B_Generate_Invoice.Click
        ' A grid holding a single row is treated as having no invoice items.
        If DG_Invoice.RowCount = 1 Then
            LocalizedMsgBox("No items were found for generate Bill", MsgBoxStyle.Exclamation, "")
        Else
            ' In PRINT mode the handler only prints, optionally sends an SMS and opens the
            ' settlement voucher, then closes the form. No database rows are written in this mode.
            If Receiver = "PRINT" Then
                Print_Invoice()
                If CB_Send_SMS.Checked Then Send_SMS_To_Client()
                If CB_Invoice_Settlement.Checked Then
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                End If
                Me.Close()
            Else


                ' When the totals differ and no discount was typed, the percentage is worked out
                ' from them before saving.
                If T_Discount.Text = "" Then
                    T_Discount.Text = "0"
                End If

                If T_Subtotal.Text <> T_Total.Text And T_Discount.Text = "0" Then
                    B_Discount_Click(Nothing, Nothing)
                End If


                ' The next invoice number is the table maximum plus one. On an empty table MAX
                ' returns NULL, its text is "", and numbering starts at "1". A maximum of 41 gives
                ' 42. DG_DROP serves only as a scratch grid for reading the single value.
                sql = " select max(I_ID) FROM Setting_Invoices "
                cmd = New SqlClient.SqlCommand(sql, con)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                DG_DROP.DataSource = DT
                I_ID = DG_DROP(0, 0).Value.ToString()
                If I_ID = "" Then
                    I_ID = "1"
                Else
                    I_ID = CInt(DG_DROP(0, 0).Value.ToString()) + 1
                End If

                Entry_Date_Time = Now
                sql = " Insert into Setting_Invoices (I_ID,Entry_Date,Entry_Date_Time,C_ID,Subtotal,Discount,Total) values ( @I_ID,@Entry_Date,@Entry_Date_Time,@C_ID,@Subtotal,@Discount,@Total)"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@Entry_Date_Time", If(Entry_Date_Time, ""))
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@Subtotal", T_Subtotal.Text)
                cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
                cmd.Parameters.AddWithValue("@Total", T_Total.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Pending invoice-detail rows are linked by the order's Entry_Date, not by order
                ' ID, and receive the new I_ID and status Billed.
                sql = "Update Setting_Invoice_Details set I_ID=@I_ID, Status='Billed' where Entry_Date=@Entry_Date and status ='Pending'"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Reads the stored balance and adds the invoice total. For example, a balance of
                ' 500 plus a total of 170 gives 670, which is used below for both the statement
                ' row and the client record.
                sql = "Select Account_Balance From Clients C where id=@C_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT1 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT1)
                con.Close()
                DG_DROP.DataSource = DT1
                Balance_Before = DG_DROP(0, 0).Value.ToString()
                Balance_After = Balance_Before + CDbl(T_Total.Text)


                ' Each invoice adds one statement row. Debit is the invoice total, credit is '0',
                ' and the reference is 'INVOICE' with the invoice number in R_ID and priority '2'.
                sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date_Time,@Debit,'0',@Balance_Before,@Balance_After,'INVOICE',@C_ID,@R_ID,'2')"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date_Time", If(Entry_Date_Time, ""))
                cmd.Parameters.AddWithValue("@Debit", T_Total.Text)
                cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before, ""))
                cmd.Parameters.AddWithValue("@Balance_After", If(Balance_After, ""))
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@R_ID", If(I_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The client's stored balance is updated after the statement row, using the same
                ' computed Balance_After, so the two stay consistent.
                sql = " Update clients set Account_Balance = @Balance_After where ID=@C_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance_After", If(Balance_After, ""))
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Save_Operation = 1

                ' The voucher form opens prefilled with the client and the new balance, marked as
                ' a new entry.
                If CB_Invoice_Settlement.Checked Then
                    Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                    Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text
                    Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
                    Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                    Frm_Accounts_Client_Receipt_Voucher.Show()
                End If

                ' Counts this order's items that are still Pending and not deleted. A count of
                ' zero marks the order Closed; any pending item leaves it open.
                sql = "SELECT count(id) from Setting_order_items where status='Pending' and O_ID =@O_ID and delete_Flag='0' "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT2 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT2)
                con.Close()
                DG_TEMP.DataSource = DT2

                If CInt(DG_TEMP(0, 0).Value.ToString()) = 0 Then
                    sql = "Update Setting_Orders set Status='Closed' where O_ID=@O_ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

                ' Printing and SMS happen only after all the database writes above.
                Print_Invoice()
                If CB_Send_SMS.Checked Then Send_SMS_To_Client()
                Me.Close()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Allows digits, backspace (8) and period (46), and refuses a second period. Text pasted into
    ''' the box does not pass through KeyPress.
    ''' </summary>
    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Total.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter (character 13) starts the lookup. Text must begin with "10000"; the rest is matched
    ''' against grid column 1, and columns 2 to 9 fill the editor. The search, like the sum in the
    ''' update handler, stops before the last grid row. If nothing matches, the text stays in the
    ''' box, and any exception is swallowed without a message.
    ''' </summary>
    Private Sub T_Barcode_Scan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_Scan.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
                If T_Barcode_Scan.Text.StartsWith("10000") Then
                    Order_Item_ID = T_Barcode_Scan.Text.Substring(5)
                    Dim i As Integer = 0
                    Do
                        If DG_Order_Items(1, i).Value.ToString() = Order_Item_ID Then

                            CB_D_Item_Description.Text = DG_Order_Items(2, i).Value.ToString()
                            CB_D_Employee.Text = DG_Order_Items(3, i).Value.ToString()
                            T_D_Weight_Before.Text = DG_Order_Items(4, i).Value.ToString()
                            T_D_Weight_After.Text = DG_Order_Items(5, i).Value.ToString()
                            T_D_Weight_CT.Text = DG_Order_Items(6, i).Value.ToString()
                            T_D_Weight_Loss.Text = DG_Order_Items(7, i).Value.ToString()
                            T_D_Charge.Text = DG_Order_Items(8, i).Value.ToString()
                            CB_D_Status.Text = DG_Order_Items(9, i).Value.ToString()

                            ' Completed items are shown read-only, with every action button
                            ' hidden. Other items switch the editor to update mode.
                            If CB_D_Status.Text = "Completed" Then
                                B_Add_Item.Visible = False
                                B_Update_Item.Visible = False
                                B_Delete_Item.Visible = False
                                B_Print_Order_Item.Visible = False
                                B_Add_Item_Details.Visible = False
                            Else
                                B_Add_Item.Visible = False
                                B_Update_Item.Visible = True
                                B_Delete_Item.Visible = True
                                B_Print_Order_Item.Visible = True
                                B_Add_Item_Details.Visible = True
                            End If

                            ' Shows the item number and loads the detail rows for the item just
                            ' found.
                            T_D_Item_Number.Text = Order_Item_ID
                            Load_Order_Item_Details()
                            T_Barcode_Scan.Clear()
                            Exit Do
                        End If
                        i += 1
                    Loop Until i = DG_Order_Items.RowCount - 1

                Else
                    LocalizedMsgBox("Invalid Barcode", MsgBoxStyle.Exclamation, "")
                    T_Barcode_Scan.Clear()
                End If

            Catch
            End Try
        End If

    End Sub

    Private Sub T_Barcode_Scan_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode_Scan.TextChanged

    End Sub

    ''' <summary>
    ''' Order barcodes use the prefix "20000". The query returns only orders whose status is Open,
    ''' so a closed or unknown order gives "Invalid Barcode".
    ''' </summary>
    Private Sub T_Barcode_Order_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode_Order_Number.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            If T_Barcode_Order_Number.Text.StartsWith("20000") Then
                T_O_ID.Text = T_Barcode_Order_Number.Text.Substring(5)
                sql = "select  O_ID as [Order#], Entry_Date as [Date],C.Name as [Client],Status,Charge,C_ID,C.Mobile From Setting_Orders o, Clients C  where O.C_ID = C.ID and Status='Open' and O_ID= @O_ID order by o.id asc "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@O_ID", T_O_ID.Text)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim DT = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                If DT.Rows.Count = 0 Then
                    LocalizedMsgBox("Invalid Barcode", MsgBoxStyle.Exclamation, "")
                    T_Barcode_Order_Number.Clear()
                    Exit Sub
                End If
                DG_Orders.DataSource = DT
                DG_Orders.Columns(6).Visible = False
                DG_Orders.Rows(0).Selected = False

                ' Swaps the main tab for the details tab and moves focus to the item scan box,
                ' ready for the next scan.
                TC_Setting.Controls.Add(TP_Details)

                ' The cell indexes run one higher than the query's column positions: Order# is
                ' read from 1, C_ID from 6 and Mobile from 7. The grid is therefore expected to
                ' carry one extra leading column, and the hidden column 6 is C_ID.
                T_O_ID.Text = DG_Orders(1, 0).Value.ToString()
                Entry_Date = DG_Orders(2, 0).Value.ToString()
                T_Client_Name.Text = DG_Orders(3, 0).Value.ToString()
                CB_Status.Text = DG_Orders(4, 0).Value.ToString()
                C_ID = DG_Orders(6, 0).Value.ToString()
                Mobile = DG_Orders(7, 0).Value.ToString()
                TC_Setting.Controls.Remove(TP_Main)
                TC_Setting.SelectTab(TP_Details)
                TP_Details.Show()

                T_Barcode_Scan.Focus()
                Load_Invoice_Details()
                Load_Order_Items()
                T_Barcode_Order_Number.Clear()

            Else
                LocalizedMsgBox("Invalid Barcode", MsgBoxStyle.Exclamation, "")
                T_Barcode_Order_Number.Clear()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reprints the label for the item currently loaded, using the same format as when the item was
    ''' added.
    ''' </summary>
    Private Sub B_Print_Order_Item_Click(sender As Object, e As EventArgs) Handles B_Print_Order_Item.Click


        Z_Order_Item_ID = "*10000" + Order_Item_ID + "*"
        Print_Order()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the same digit, backspace and single-period filter as the total box.
    ''' </summary>
    Private Sub T_Stones_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Stones_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Stones_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the ordered status names set up for 'Settings Orders' and copies the first five into a
    ''' new tracking row, each with flag "0" and Post_Status "0". S_PID and S_PDescription must
    ''' already be set before this call. After the insert, the local status grid and the QR code are
    ''' reloaded.
    ''' </summary>
    Sub Create_Online_Status()
        ' Add data to tracking table
        sql = "Select Status from Setup_Online_Status Where Option_Name='Settings Orders' order by Status_Position asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim D_Table = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(D_Table)
        con.Close()

        ' The expected date is always reset to tomorrow here, replacing any date chosen in the
        ' picker, and its text is what gets stored.
        DTP_Expected_Delivery_Date.Value = Today.AddDays(1)


        sql = "Insert into Tracking_Details (Shop_Name, Order_Number, Start_Date, 
                Expected_End_Date, Order_Description, Status1, Status1_Flag, Status2, Status2_Flag, Status3, 
                Status3_Flag, Status4, Status4_Flag, Status5, Status5_Flag,Post_Status
                    ) Values ( @Shop_Name,@Order_Number, @Start_Date, 
                @Expected_End_Date, @Order_Description, @Status1, @Status1_Flag, @Status2, @Status2_Flag, @Status3, 
                @Status3_Flag, @Status4, @Status4_Flag, @Status5, @Status5_Flag,@Post_Status) "
        cmd = New SqlClient.SqlCommand(sql, con)

        cmd.Parameters.Add("@Shop_Name", SqlDbType.NVarChar).Value = Frm_Main.Business_Name
        cmd.Parameters.Add("@Order_Number", SqlDbType.NVarChar).Value = S_PID
        cmd.Parameters.Add("@Start_Date", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Expected_End_Date", SqlDbType.NVarChar).Value = DTP_Expected_Delivery_Date.Text
        cmd.Parameters.Add("@Order_Description", SqlDbType.NVarChar).Value = S_PDescription
        cmd.Parameters.Add("@Post_Status", SqlDbType.NVarChar).Value = "0"

        ' A missing status row makes the indexer throw, and "1" is stored instead. With three
        ' configured statuses, Status4 and Status5 become "1". Value_Temp is overwritten before
        ' each use, so nothing carries over between slots.
        Try
            Value_Temp = D_Table.Rows(0).ItemArray(0).ToString().Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status1", SqlDbType.NVarChar).Value = Value_Temp

        cmd.Parameters.Add("@Status1_Flag", SqlDbType.NVarChar).Value = "0"
        Try
            Value_Temp = D_Table.Rows(1).ItemArray(0).ToString().Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status2", SqlDbType.NVarChar).Value = Value_Temp

        cmd.Parameters.Add("@Status2_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = D_Table.Rows(2).ItemArray(0).ToString().Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status3", SqlDbType.NVarChar).Value = Value_Temp

        cmd.Parameters.Add("@Status3_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = D_Table.Rows(3).ItemArray(0).ToString().Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status4", SqlDbType.NVarChar).Value = Value_Temp

        cmd.Parameters.Add("@Status4_Flag", SqlDbType.NVarChar).Value = "0"

        Try
            Value_Temp = D_Table.Rows(4).ItemArray(0).ToString().Trim
        Catch
            Value_Temp = "1"
        End Try
        cmd.Parameters.Add("@Status5", SqlDbType.NVarChar).Value = Value_Temp

        cmd.Parameters.Add("@Status5_Flag", SqlDbType.NVarChar).Value = "0"

        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Load_Local_Status_Grid()
        Load_QR_Code()


    End Sub

End Class
