' Part of the repair order form: it keeps cost and VAT totals in step with the text boxes, shows
' or hides the customer notification options by product status, and runs the save, print and
' push-to-sales actions. Every database step reuses the shared sql, cmd, adp and con fields: it
' opens con, fills a DataTable and closes con before the next query reuses them. Saving always
' goes through Save_Repair, which asks for confirmation and checks mandatory fields before
' Update_Product. The push-to-sales paths first check that no pending detail lines remain and that
' no Sales Order form is open for another client.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Pending clears and hides all three send options and the SMS panel. Finished shows them all
    ''' and also ticks SMS when Frm_Main.Repair_SMS_Automatic is "1". Any other status text leaves
    ''' their state as it was.
    ''' </summary>
    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        ' If the status is pending then dont send messages to the customer
        If CB_Product_Status.Text = "Pending" Then
            CB_Send_SMS.Checked = False
            CB_Send_EMAIL.Checked = False
            CB_Send_Whatsapp.Checked = False


            CB_Send_EMAIL.Visible = False
            CB_Send_SMS.Visible = False
            CB_Send_Whatsapp.Visible = False
            P_SMS.Visible = False

        ElseIf CB_Product_Status.Text = "Finished" Then
            If Frm_Main.Repair_SMS_Automatic = "1" Then
                CB_Send_SMS.Checked = True
                P_SMS.Visible = True
            End If

            P_SMS.Visible = True
            CB_Send_SMS.Visible = True
            CB_Send_EMAIL.Visible = True
            CB_Send_Whatsapp.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Adds the four cost boxes into T_Total_Cost_Price, for example 100 + 50 + 25 + 0 = 175.
    ''' Writing "0" into a blank box fires that box's TextChanged handler, which calls this method
    ''' again before the current call goes on. The nested call then sees that box filled, so the
    ''' calls stop.
    ''' </summary>
    Public Sub Cal_Cost_Price()
        If T_Additional_Cost.Text = "" Then T_Additional_Cost.Text = "0"
        If T_Cost_Price_Diamonds.Text = "" Then T_Cost_Price_Diamonds.Text = "0"
        If T_Cost_Price_Labor.Text = "" Then T_Cost_Price_Labor.Text = "0"
        If T_Cost_Price_Stones.Text = "" Then T_Cost_Price_Stones.Text = "0"

        ' If any box holds non-numeric text, CDbl throws and the total keeps its previous value.
        ' It only falls back to "0" below when it was blank.
        Try
            T_Total_Cost_Price.Text = CDbl(T_Cost_Price_Diamonds.Text) + CDbl(T_Cost_Price_Stones.Text) + CDbl(T_Cost_Price_Labor.Text) + CDbl(T_Additional_Cost.Text)
        Catch
        End Try
        If T_Total_Cost_Price.Text = "" Then T_Total_Cost_Price.Text = "0"
    End Sub
    ''' <summary>
    ''' Supplier gold is the weight gained during repair, for example 12.5 - 10 = 2.5. It is only
    ''' computed when both weights are filled and Frm_Main.Repairs_Automatic_Supp_Gold_Calc is "1".
    ''' Only edits to T_Weight_After trigger this, and parse errors leave the old value.
    ''' </summary>
    Private Sub T_Weight_After_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_After.TextChanged
        If T_Weight_After.Text <> "" And T_Weight_Before2.Text <> "" And Frm_Main.Repairs_Automatic_Supp_Gold_Calc = "1" Then
            Try
                T_Supplier_Gold_18.Text = CDbl(T_Weight_After.Text) - CDbl(T_Weight_Before2.Text)
            Catch
            End Try
        End If
    End Sub

    Private Sub T_Weight_Before2_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Before2.TextChanged

    End Sub

    Private Sub T_Cost_Price_Diamonds_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Diamonds.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub T_Estimated_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Estimated_Selling_Price.TextChanged

    End Sub

    Private Sub T_Cost_Price_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Stones.TextChanged
        Cal_Cost_Price()
    End Sub
    Private Sub T_Cash_Deposit_TextChanged(sender As Object, e As EventArgs) Handles T_Deposit.TextChanged


    End Sub
    Private Sub T_Cost_Price_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Labor.TextChanged
        Cal_Cost_Price()
    End Sub

    ''' <summary>
    ''' Needs a client. After confirmation it reads the client's current balance and prefills the
    ''' client receipt voucher form with it and with the deposit amount. The user finishes the
    ''' cash-out on that form.
    ''' </summary>
    Private Sub B_Cash_Deposit_Click(sender As Object, e As EventArgs) Handles B_Cash_Deposit.Click
        'This button is being used to open the receipt voucher so the client can cash his deposit
        If Client_Id = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim msg, style, response, title
        msg = "Are you sure you want to Cash the deposit ?"    ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Delete !"

        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = MsgBoxResult.Yes Then

            sql = "Select Account_Balance from clients where id =@Client_Id"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_Id", Client_Id)
            adp = New SqlDataAdapter(cmd)
            Dim List_Table As New DataTable
            con.Open()
            ' The rows come from adp.Fill below; this call runs the same select once before it.
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(List_Table)

            con.Close()
            ' The balance is read back through the hidden DG_Temp grid from cell (0, 0), the first
            ' column of the first returned row.
            DG_Temp.DataSource = List_Table
            Balance_After = DG_Temp.Item(0, 0).Value.ToString
            Try
                ' The remark is built from the first product detail row. If that row or its cells
                ' are missing, the remark is left empty.
                Remark = DG_Product_Details.Item("Product", 0).Value.ToString & " - " & DG_Product_Details.Item("Description", 0).Value.ToString

            Catch
                Remark = ""
            End Try

            Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = Client_Id
            Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = T_Client_Name.Text

            ' The same current balance is passed both as the voucher's balance before and as its
            ' account field.
            Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Balance_After
            Frm_Accounts_Client_Receipt_Voucher.T_Remarks.Text = Remark

            Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_After
            Frm_Accounts_Client_Receipt_Voucher.T_AMOUNT_usd.Text = T_Deposit.Text
            Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
            Frm_Accounts_Client_Receipt_Voucher.Address = Address
            Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
            Frm_Accounts_Client_Receipt_Voucher.Cash_Receiver = "True"
            Frm_Accounts_Client_Receipt_Voucher.CASH_Receiver_Type = "CASH"

            Frm_Accounts_Client_Receipt_Voucher.Show()


        End If

    End Sub

    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs)


    End Sub
    ''' <summary>
    ''' Turns the chosen supplier name into its ID, considering only suppliers whose delete_flag is
    ''' '0'. If no row matches, the Catch clears both the combo text and Sup_ID, so Sup_ID never
    ''' keeps a stale ID.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim List_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(List_Table)

            con.Close()
            Sup_ID = List_Table.Rows(0).ItemArray(0).ToString
        Catch
            CB_Supplier.Text = ""
            Sup_ID = ""
        End Try


    End Sub
    Private Sub T_Weight_Before_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_Before.TextChanged


    End Sub
    Private Sub T_Serial_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Serial_Number.TextChanged

    End Sub

    ''' <summary>
    ''' Uses the grid's selected row, not the clicked cell's row index. The online checkbox is
    ''' ticked only when column 2 of that row trims to "1".
    ''' </summary>
    Private Sub DG_Status_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Status.CellContentClick

        CB_Status_Online.Visible = True
        Row_Num = DG_Status.SelectedRows(0).Index
        Dim Stat As String
        Stat = DG_Status.Item(2, DG_Status.SelectedRows(0).Index).Value.ToString.Trim
        If Stat = "1" Then
            CB_Status_Online.Checked = True
        Else
            CB_Status_Online.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Pending saves only after an extra warning, so the user is asked twice, once here and once
    ''' inside Save_Repair. Finished must first pass the pending-detail and open-sales-order checks.
    ''' Any other status does nothing.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        'Update the value in the table product to change the status 
        If CB_Product_Status.Text = "Pending" Then
            If Cls_Other_Functions.LocalizedMsgBox("Repair will not be billed, as the status is pending. Proceeding will just save the order and not the bill, Are you sure you want to proceed ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then
                Save_Repair()
            Else
                Exit Sub
            End If
        ElseIf CB_Product_Status.Text = "Finished" Then
            'Check if all the repair items have finished else show msg box
            sql = " select count (*) from Product_Details Where P_ID=@P_ID and delete_Flag='0' 
                    and status ='Pending'"


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim List_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(List_Table)
            con.Close()
            ' The count comes back as an Object and is compared through late binding. Any pending,
            ' non-deleted detail line blocks the save.
            If List_Table.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Need to finish all pending order details before.")
                Exit Sub
            End If
            ' This check applies only when Frm_Main.Bill_Repairs is "1".
            If Frm_Main.Bill_Repairs = "1" And System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any _
            And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            Save_Repair()
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the user confirms and every check passes, after Update_Product has
    ''' run. If the user declines, the function ends without a Return and yields False, which
    ''' B_PUSH_SALES_Click uses to restore Push_To_Sales.
    ''' </summary>
    Function Save_Repair() As Boolean
        Dim msg, style, response, title
        msg = "Are you sure you want to Update the Product Entry ?"    ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Update !"
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)

        If response = vbYes Then


            ' A row count of 1 is treated as having no product details entered.
            If DG_Product_Details.RowCount = 1 Then
                Cls_Other_Functions.LocalizedMsgBox("Product Details are Mandatory", MsgBoxStyle.Information, "")
                Return False
            ElseIf T_Ref_Number.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
                Return False
            ElseIf T_Cost_Price_Diamonds.Text = "" And T_Cost_Price_Labor.Text = "" And T_Cost_Price_Stones.Text = "" And T_Additional_Cost.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Cost Price Is Mandatory", MsgBoxStyle.Information, "")
                Return False
            ElseIf CB_Product_Status.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Product Status Is Mandatory", MsgBoxStyle.Information, "")
                Return False
            End If

            Update_Product()
            Return True

        End If
    End Function

    Private Sub Button8_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' Prints the receipt in repeated passes via the Repeat label. Each pass reloads both client
    ''' balances, builds the print data and shows Frm_Print_MO. j counts passes and the loop stops
    ''' when it equals Frm_Main.Repair_Receipt_Copies, so a setting of 2 gives two passes.
    ''' </summary>
    Private Sub B_Print_Receipt_Click(sender As Object, e As EventArgs) Handles B_Print_Receipt.Click
        Dim j As Integer = 0
Repeat:
        Try
            ' Closes con first in case an earlier step left it open, since con.Open below would
            ' fail on an open connection.
            con.Close()
        Catch
        End Try

        sql = "Select Account_Balance,Account_Balance_Gold from Clients where id=@Client_Id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_Id", If(Client_Id, ""))
        adp = New SqlDataAdapter(cmd)
        Dim List_Table As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(List_Table)
        con.Close()
        Balance_After = List_Table.Rows(0).Item("Account_Balance")
        Balance_After_Gold = List_Table.Rows(0).Item("Account_Balance_Gold")

        Print_Repair_Order()
        Frm_Print_MO.Category = CB_Category.Text
        Frm_Print_MO.Show()
        j = j + 1

        If j = Frm_Main.Repair_Receipt_Copies Then
        Else
            GoTo Repeat
        End If
    End Sub



    ''' <summary>
    ''' Polls the scale on each tick. Any exception from reading the port is swallowed so the timer
    ''' keeps running.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Load_Balance_Connection()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Reads whatever text is buffered on Frm_Main.comPort1 and, when there is any, parses it into
    ''' Scale_Weight with Cls_Filter_Balance_String.Filter_Balance. A failed parse keeps the last
    ''' weight, and the timer is re-enabled either way.
    ''' </summary>
    Public Sub Load_Balance_Connection()

        Dim kp As String = ""
        kp = kp + Frm_Main.comPort1.ReadExisting()


        Try
            If kp <> "" Then
                Scale_Weight = Cls_Filter_Balance_String.Filter_Balance(kp)

            End If
        Catch

        End Try
        Timer2.Enabled = True

        kp = ""


    End Sub

    Private Sub T_Additional_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_Additional_Cost.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub B_Change_Assignee_Click(sender As Object, e As EventArgs) Handles B_Change_Assignee.Click
        Frm_LookUp.Receiver = "Supplier Repair Change"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Reverses VAT to get the net item price, for example 120 / (1 + 0.01 * 20) = 100. A VAT of 0
    ''' copies the charge as is. Non-numeric input leaves the price unchanged, and so does a
    ''' negative VAT, which matches neither branch.
    ''' </summary>
    Private Sub T_Charge_TTC_TextChanged(sender As Object, e As EventArgs) Handles T_Charge_TTC.TextChanged
        'Calculated the Item selling price in Order as we have added Vat in the charge after vat, hence the need to calculate back the selling price
        'Handling no entry
        Try
            If T_Charge_TTC.Text <> "" And CDbl(VAT_Percentage) > 0 Then
                T_Item_Selling_Price_USD.Text = Math.Round(CDbl(T_Charge_TTC.Text) / (1 + (0.01 * CDbl(VAT_Percentage))), 2)
            ElseIf CDbl(VAT_Percentage) = 0 Then
                T_Item_Selling_Price_USD.Text = T_Charge_TTC.Text
            End If

        Catch

        End Try

    End Sub

    Private Sub B_PUSH_SALES_Click(sender As Object, e As EventArgs) Handles B_PUSH_SALES.Click
        ' Unlike Save and Close, a Pending status blocks the push outright instead of offering to
        ' save.
        If CB_Product_Status.Text = "Pending" Then
            Cls_Other_Functions.LocalizedMsgBox("Need to update the status to finished first")
            Exit Sub

        ElseIf CB_Product_Status.Text = "Finished" Then
            'Check if all the repair items have finished else show msg box
            sql = " select count (*) from Product_Details Where P_ID=@P_ID and delete_Flag='0' 
                    and status ='Pending'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@P_ID", If(P_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim List_Table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(List_Table)
            con.Close()
            If List_Table.Rows(0).ItemArray(0) > 0 Then
                Cls_Other_Functions.LocalizedMsgBox("Need to finish all pending order details before.")
                Exit Sub
            End If

            ' Same guard as in Button3_Click_1. It depends on Frm_Main.Bill_Repairs being "1".
            If Frm_Main.Bill_Repairs = "1" And System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any _
              And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
                Cls_Other_Functions.LocalizedMsgBox("Sales Order is open for a different Client, Need to close before proceeding with Push to Sales", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Me.Close runs only when Save_Repair went through to Update_Product; otherwise the
            ' push flag returns to its earlier value and the form stays open.
            Dim Old_Push_To_Sales = Push_To_Sales
            Push_To_Sales = "1"
            If Save_Repair() Then
                Me.Close()
            Else
                Push_To_Sales = Old_Push_To_Sales
            End If
        End If
    End Sub

    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged

    End Sub

    Private Sub T_MO_Serial_TextChanged(sender As Object, e As EventArgs) Handles T_MO_Serial.TextChanged

    End Sub

    ''' <summary>
    ''' VAT and the total including VAT are both rounded to 2 places, for example 200 at 11% gives
    ''' 22.00 VAT and 222.00 total.
    ''' </summary>
    Private Sub T_Total_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Total_Selling_Price.TextChanged
        If T_Total_Selling_Price.Text <> "" Then
            T_Total_VAT.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) * 0.01 * VAT_Percentage, 2)
            T_Total_TTC.Text = Math.Round(CDbl(T_Total_Selling_Price.Text) + CDbl(T_Total_VAT.Text), 2)
        End If
    End Sub

    ''' <summary>
    ''' Adds the detail row at SelectRow to the open sales order as a service line with stock ID 0.
    ''' Its description reads "Product - Type_Service - Description - Ref# X", followed by " -
    ''' Serial# Y" only when the serial number is not blank after trimming. The row identified by
    ''' PD_ID is then flagged as billed, and the grid is reloaded.
    ''' </summary>
    Public Sub Send_Repair_To_Sales()

        Frm_Operations_Sales_Order.Stock_Id = CStr(0)
        Frm_Operations_Sales_Order.Barcode = "Repair"
        Frm_Operations_Sales_Order.Stock_Description = DG_Product_Details.Item("Product", SelectRow).Value.ToString
        Frm_Operations_Sales_Order.Stock_Description += " - " & DG_Product_Details.Item("Type_Service", SelectRow).Value.ToString
        Frm_Operations_Sales_Order.Stock_Description += " - " & DG_Product_Details.Item("Description", SelectRow).Value.ToString
        Frm_Operations_Sales_Order.Stock_Description += " - Ref# " & T_Ref_Number.Text

        If DG_Product_Details.Item("Serial_Number", SelectRow).Value.ToString.Trim <> "" Then
            Frm_Operations_Sales_Order.Stock_Description += " - " & "Serial# " & DG_Product_Details.Item("Serial_Number", SelectRow).Value.ToString
        End If

        ' All sales order fields are assigned before Sell_Service runs, and Barcode is blanked
        ' right after it.
        Frm_Operations_Sales_Order.Cost_Price = T_Item_Cost_Price.Text
        Frm_Operations_Sales_Order.Price = T_Item_Selling_Price_USD.Text
        VAT_Percentage = VAT_Percentage
        Frm_Operations_Sales_Order.Service_Item_Flag = "1"

        Frm_Operations_Sales_Order.Sell_Service()
        Frm_Operations_Sales_Order.Barcode = ""

        ' The second source combo takes priority over the first, and the source is blank when both
        ' are empty.
        If CB_Source2.Text <> "" Then
            Source = CB_Source2.Text
        ElseIf CB_Source.Text <> "" Then
            Source = CB_Source.Text
        Else
            Source = ""
        End If

        Frm_Operations_Sales_Order.CB_Source.Text = Source


        sql = "Update Product_details set Bill_Flag='1'
       where id=@PD_ID"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PD_ID", If(PD_ID, ""))
        con.Open()
        ' The Finally closes the connection even if the update throws.
        Try

            cmd.ExecuteNonQuery()

        Finally
            con.Close()
        End Try

        Load_Product_Details()

    End Sub

    ''' <summary>
    ''' Asks for confirmation before handing the selected entry to Push_Item_To_Sales.
    ''' </summary>
    Private Sub B_Bill_Per_Item_Click(sender As Object, e As EventArgs) Handles B_Bill_Per_Item.Click
        Dim msg, style, response, title
        msg = "Are you sure you want to Push the Selected Entry to Sales ?"    ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm !"
        response = Cls_Other_Functions.LocalizedMsgBox(msg, style, title)
        If response = vbYes Then
            Push_Item_To_Sales()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other push checks, this one applies whatever Frm_Main.Bill_Repairs is set to.
    ''' B_Update_Click_1 runs before the status check, so the details are updated even when billing
    ''' is then refused for a Pending status.
    ''' </summary>
    Public Sub Push_Item_To_Sales()
        'Update Details to Send to Sales
        If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any _
                          And Frm_Operations_Sales_Order.C_ID <> Client_Id Then
            Cls_Other_Functions.LocalizedMsgBox("Sales Order already open for a different client, close it first before proceeding")
            Exit Sub
        End If
        B_Update_Click_1(Nothing, Nothing)
        If CB_Status.Text = "Pending" Then
            Cls_Other_Functions.LocalizedMsgBox("Status is pending, Change to Finished before billing")
            Exit Sub
        End If
        ' Closes any open order lookup so it is shown again with the warehouse, source and client
        ' set below, not with an earlier state.
        If System.Windows.Forms.Application.OpenForms().OfType(Of Frm_LookUp_Orders).Any Then
            Frm_LookUp_Orders.Close()
        End If

        If CB_Source2.Text <> "" Then
            Source = CB_Source2.Text
        ElseIf CB_Source.Text <> "" Then
            Source = CB_Source.Text
        Else
            Source = ""
        End If
        Frm_LookUp_Orders.Warehouse = CB_Warehouse.Text
        Frm_LookUp_Orders.Sales_Source = Source
        Frm_LookUp_Orders.C_ID = Client_Id
        Frm_LookUp_Orders.Source = "Repair"
        Frm_LookUp_Orders.Show()
    End Sub

    ''' <summary>
    ''' Lists repair orders that are pending, not deleted and have Reception_Flag '0', together with
    ''' the client name. The supplier column shows the supplier of the order's pending, non-deleted
    ''' detail line with the lowest ID, or is empty when there is none. Rows are sorted by order ID.
    ''' </summary>
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles B_Refresh.Click
        sql = " Select  Image_DB,p.ID,  p.Ref_Number,CC.Name, 
        (select top 1 S.Name from suppliers S,Product_Details pd 
        where pd.S_ID=S.ID and Pd.P_ID=p.ID and pd.delete_Flag='0' and pd.Status='Pending' order by pd.id asc) as [Supplier], 
        p.Entry_Date as [Received_Date],p.Expected_Delivery_Date, Modified_by as [Employee],P.Category,Image
        from product P ,Clients CC 
        where CC.id = P.Client_ID  and P.status='Pending' 
        and p.Delete_Flag='0' 
        and p.type='Repair Order' and Reception_Flag='0'
      
            "
        sql += "order by P.ID asc"


        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim List_Table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(List_Table)
        con.Close()
        DG_Remaining_Items.DataSource = List_Table
        DG_Remaining_Items.Columns(1).Width = 100
    End Sub

    Private Sub T_Scan_Order_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Scan_Order_Number.TextChanged

    End Sub


End Class
