' Applies a discount or new price to the selected sales order line, and tidies up the order when
' the form closes. Set discount runs its checks in order: confirmation, discount percentage
' limits, flat discount cap, and the under-cost block. Any failed check exits before the database
' is touched. Otherwise it computes VAT, updates Order_Details and reloads the items. The
' form-level sql, cmd and con fields are shared by every method here, and each method opens con
' itself and closes it afterwards, so con must be closed when a method starts.
Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the first selected row of DG_Details at several steps, so a row must be selected
    ''' before this runs.
    ''' </summary>
    Private Sub B_Set_Discount_Click(sender As Object, e As EventArgs) Handles B_Set_Discount.Click
        ' The confirmation prompt appears only when Sales_Popups is 1, and answering No leaves the
        ' line unchanged.
        If Frm_Main.Sales_Popups = 1 Then
            Dim UserResponse = LocalizedMsgBox("Are you sure you want to Update the Selected Entry ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !")
            If UserResponse = vbNo Then
                Exit Sub
            End If
        End If
        ' An empty default discount becomes "0", which means no item-level limit in the checks
        ' below.
        Default_Discount = DG_Details.Item("Default_Discount", DG_Details.SelectedRows(0).Index).Value.ToString()
        If Default_Discount = "" Then
            Default_Discount = "0"
        End If
        If Client_Discount = "" Then
            Client_Discount = "0"
        End If
        ' Skipped when the exceed option is not "OFF" or admin approval is "1". Example: default
        ' 10, client 0, entry 12 is blocked by the first test. Default 10, client 15, entry 12
        ' passes both tests, so a nonzero client discount can raise the limit above the item
        ' default.
        If Frm_Main.Inventory_Discount_Type = "ALLOWED DISC" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
            If (CDbl(T_Item_Discount.Text) > CDbl(Default_Discount) And CDbl(Default_Discount) <> 0) Then
                If CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) Or CDbl(Client_Discount) = 0 Then
                    LocalizedMsgBox("You have crossed the allowed discount %")
                    Exit Sub
                End If
            End If
            If CDbl(T_Item_Discount.Text) > CDbl(Client_Discount) And CDbl(Client_Discount) <> 0 Then
                LocalizedMsgBox("You have crossed the allowed discount %")
                Exit Sub
            End If
        End If
        ' Caps the amount taken off rather than the percentage. Example: total 1000, new price
        ' 900, allowed 50 gives 100 > 50, which is blocked.
        If Inventory_Type = "Purchase Order" And Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold <> 0 And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
            If Total_Price - T_New_Price.Text > Frm_Main.Allowed_Flat_Discount_Sales_Order_Gold Then
                LocalizedMsgBox("You Have crossed the allowed discount")
                Exit Sub
            End If
        End If
        ' Uses <=, so a price exactly equal to cost is also refused.
        If Frm_Main.Gen_Block_Sales_Under_Cost = "ON" And Frm_Main.OP_Exceed_Allowed_Discount = "OFF" And Admin_Approval <> "1" Then
            If CDbl(T_New_Price.Text) <= CDbl(DG_Details.Item("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString()) Then
                LocalizedMsgBox("You are selling the item under Cost, Contact your manager!")
                Exit Sub
            End If
        End If
        ' A zero VAT percentage makes every VAT formula below give 0.
        If CB_Stop_Sales_TAX.Checked Then
            VAT_Percentage = "0"
        End If
        ' Mode "1" adds VAT on top of the price: 5% on 100 gives 5. The other mode extracts VAT
        ' from a VAT-inclusive price: 100 - 100/1.05 gives about 4.76. Lines marked
        ' Tax_On_Net_Profit "1" are taxed only on the margin in both modes, so price 100, cost 80
        ' and 5% give 1.
        If Frm_Main.Sales_VAT_Calculations = "1" Then 'Vat will be applied on Amount Off Addition TAX AMT
            If DG_Details.Item("Tax_On_Net_Profit", DG_Details.SelectedRows(0).Index).Value.ToString().Trim() = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * (T_New_Price.Text - DG_Details.Item("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString().Trim())
            Else
                VAT_Amount = VAT_Percentage * 0.01 * (T_New_Price.Text)
            End If
        Else 'Vat Will be Extracted From Addition TAX AMT
            If DG_Details.Item("Tax_On_Net_Profit", DG_Details.SelectedRows(0).Index).Value.ToString().Trim() = "1" Then
                VAT_Amount = VAT_Percentage * 0.01 * (T_New_Price.Text - DG_Details.Item("Cost_Price", DG_Details.SelectedRows(0).Index).Value.ToString().Trim())
            Else
                VAT_Amount = T_New_Price.Text - (T_New_Price.Text / (1 + (VAT_Percentage * 0.01)))
            End If
        End If
        ' Stones default an empty appraised price to the new price. They also divide the unit
        ' price by Weight_Diamond_A instead of Qty. Example: new price 1000 with Qty 4 stores a
        ' unit price of 250.
        If Inventory_Type = "Stones" Then
            If T_Appraised_Price.Text = "" Then
                T_Appraised_Price.Text = T_New_Price.Text
            End If
            sql = " Update Order_Details set item_discount =@Item_Discount, final_price=@Final_Price, Appraisal_Price=@Appraisal_Price
                    ,VAT_Amount = @VAT_Amount,
                       Modified_By=@Modified_By,Description=@Description,
                Unit_Price= (@Unit_Price / Weight_Diamond_A )
                    where ID= @ID"
        Else
            sql = " Update Order_Details set item_discount =@Item_Discount, 
                    final_price=@Final_Price, Appraisal_Price=@Appraisal_Price
                    ,VAT_Amount = @VAT_Amount,
                       Modified_By=@Modified_By,
                       Description=@Description,
                Unit_Price= (@Unit_Price / Qty )
                    where ID= @ID"
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@Appraisal_Price", T_Appraised_Price.Text)
        ' Sends an empty string when VAT_Amount is Nothing.
        cmd.Parameters.AddWithValue("@VAT_Amount", If(VAT_Amount, ""))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Unit_Price", CDbl(T_New_Price.Text))
        cmd.Parameters.AddWithValue("@ID", DG_Details.Item("ID", DG_Details.SelectedRows(0).Index).Value.ToString())
        ' The Finally block closes the connection even when the update throws, but the exception
        ' still leaves this method.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
        ' Reloads the items so the grid shows the stored discount, then hides the editing panels
        ' and the bill button.
        Load_Order_Items()
        P_Discount.Visible = False
        P_Description.Visible = False
        B_BILL_ITEM.Visible = False
    End Sub
    Private Sub CB_Send_SMS_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Send_SMS.CheckedChanged
    End Sub
    Private Sub CB_Send_Email_CheckedChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub T_Stone_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Stone_Qty.TextChanged
    End Sub
    Private Sub T_Carat_TextChanged(sender As Object, e As EventArgs) Handles T_Carat.TextChanged

    End Sub



    ''' <summary>
    ''' Runs only while Save_Invoice_Flag is "0", meaning the order was not saved as an invoice.
    ''' With rows, it keeps the customer, source and remarks on Order_Main. With no rows, it
    ''' soft-deletes the order. Both cases match the header on the same five keys.
    ''' </summary>
    Private Sub Frm_Operations_Sales_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Rows_Count > 0 And Save_Invoice_Flag = "0" Then
                sql = "update Order_Main set C_ID=@C_ID,Source=@Source,
                    Remarks=@Remarks where O_ID =@O_ID and Operation_Day =@Operation_Day 
                    and Operation_Day_Order_Id=@Operation_Day_Order_Id and Shift_ID=@Shift_ID and Counter =@Counter"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
                cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_INVOICE_REMARKS.Text)
                cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
                cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf Save_Invoice_Flag = "0" Then
                sql = "Update Order_Main set Delete_Flag='1', Delete_By =@Delete_By, 
                Delete_Date =@Delete_Date where O_ID =@O_ID and Operation_Day =@Operation_Day
                and Operation_Day_Order_Id=@Operation_Day_Order_Id  
                and Shift_ID=@Shift_ID and Counter =@Counter"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_By", Frm_Login.T_USER.Text.ToUpper())
                ' The date is stored as text, in the current culture's format of the local time.
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@O_ID", If(O_ID, ""))
                cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Operation_Day_Order_ID, ""))
                cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, ""))
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then
                con.Close()
            End If
            LocalizedMsgBox("Operation Failed.")
        End Try

        ' Restores the counter from the application settings, then reloads the orders counter in
        ' the main form.
        Frm_Main.Counter = ConfigurationSettings.AppSettings.Get("Counter")
        Frm_Main.Load_Orders_Counter()
        ' Errors from closing the serial port are ignored so closing can go on.
        Try
            comPort1.Close()
        Catch ex As Exception
        End Try

        Try
            ' Captures the state before the flag is cleared, so the background worker is cancelled
            ' only if the reader was connected. CancelAsync only requests cancellation, and any
            ' error it raises is ignored.
            Dim wasConnected As Boolean = (rfidReaderConnectionStatus = True)
            If rfidReaderConnectionStatus = True Then
                rfidReaderCommandResult = Reader.VH_DisconnectScannerUsb(rfidReaderHandle)
                rfidReaderConnectionStatus = False
                L_Status.Text = "Disconnected"
            End If

            Try
                If wasConnected Then
                    rfidReaderBackgroundWorker.CancelAsync()
                End If

            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try


    End Sub

    Private Sub Frm_Operations_Sales_Order_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles Me.GiveFeedback
    End Sub

    ''' <summary>
    ''' Fills DG_FAST_HEADER from RT_HEADER ordered by row. The first seven columns are fixed at 120
    ''' pixels and the eighth is hidden, so the table must return at least eight columns or
    ''' Columns(7) throws.
    ''' </summary>
    Public Sub Load_Grid_H()
        sql = " SELECT * FROM RT_HEADER RT order by row "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_FAST_HEADER.DataSource = dt
        DG_FAST_HEADER.Columns(0).Width = 120
        DG_FAST_HEADER.Columns(1).Width = 120
        DG_FAST_HEADER.Columns(2).Width = 120
        DG_FAST_HEADER.Columns(3).Width = 120
        DG_FAST_HEADER.Columns(4).Width = 120
        DG_FAST_HEADER.Columns(5).Width = 120
        DG_FAST_HEADER.Columns(6).Width = 120
        DG_FAST_HEADER.Columns(7).Visible = False
    End Sub

End Class
