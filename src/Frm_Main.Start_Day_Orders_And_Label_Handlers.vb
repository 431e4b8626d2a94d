' Runs the main form's day cycle and several small tools. The Start Day menu item either opens a
' new operation day or, once a day is open, runs checks and then hands off to the end-of-day form.
' Every query reuses the form-level sql, cmd, adp and con fields and opens con only around one
' command, so database work must not overlap. DAY_FLAG, Operation_Day and Operation_Day_Order_ID
' are shared state that the start-day branch sets and later queries read. The other handlers
' record deliveries with an optional photo, judge a checked selling price against discount and
' cost, filter keystrokes, and open other forms after setting their Receiver or Type.
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Acts as a toggle driven by DAY_FLAG. With a day open, it repairs empty orders, blocks on
    ''' pending returns and then opens Frm_End_Of_Day. Otherwise it numbers and inserts a new
    ''' operation day, soft-deletes stale uninvoiced orders, enables the working buttons and marks
    ''' the day open.
    ''' </summary>
    Private Sub MI_Start_Day_Click(sender As Object, e As EventArgs) Handles MI_Start_Day.Click

        ' DAY_FLAG is set to 1 at the end of the start-day branch, together with the "End Of Day"
        ' caption. A second click on the same menu item therefore lands here.
        If DAY_FLAG = 1 Then

            ' Affects only open (O_Status '0'), uninvoiced (I_ID null or 0) orders whose total is
            ' zero. Total is matched both as '0.00' and as '0'. Such an order gets the client ID
            ' of its first live detail row with the same date, operation day, day order ID and
            ' counter, and is undeleted. The count subquery limits the update to orders that have
            ' such a row, so C_ID is never overwritten with NULL.
            sql = "
Update Order_Main 
Set C_ID = (Select top 1 C_ID from Order_Details where Order_Details.Entry_Date=Order_Main.O_Date and order_Details.Delete_Flag='0'
			and order_Details.Operation_Day=order_Main.Operation_Day 
			and order_Details.Operation_Day_Order_ID=Order_Main.Operation_Day_Order_ID and Order_Details.Counter=Order_main.Counter
			),Delete_Flag='0'
Where O_Status ='0' and (I_ID is null or I_ID=0)
            and ( total ='0.00' or total='0')
			and 0<(select count(*) from order_Details od where od.Entry_Date=Order_Main.O_Date and od.Delete_Flag='0'
			and Order_Main.Operation_Day=od.Operation_Day and Order_Main.Operation_Day_Order_ID=od.Operation_Day_Order_ID 
			and Od.Counter=Order_main.Counter
			)
                "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            ' Calls the refresh handler directly with Nothing for sender and args, so that handler
            ' must not depend on them.
            B_Refresh_Click(Nothing, Nothing)

            ' Counts live return-detail rows whose return header has return_number '0' and is tied
            ' to the order's invoice. Each counted row's order detail must have at least one
            ' 'Return Order' audit-log entry, and the return must be dated after Operation_Day.
            ' Any nonzero count stops the end of day.
            sql = "select Count(*)
 from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr, Inventory I  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=OD.C_ID and ord.OD_ID=od.ID   
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
       and od.delete_Flag='0' and I.ID= od.Stock_ID  and orr.Invoice_Number=o.I_ID 
                and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
              and orr.return_number='0'  and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date  and 1  <= (
                Select count(*) from Inventory_Audit_Log IL where IL.Barcode=od.Barcode
                and IL.Source='Return Order'
                and IL.Entry_Date between OD.Entry_Date and IL.Entry_Date)
                            and od.delete_Flag='0'  
							and ord.Entry_Date > @Operation_Day"
            cmd = New SqlCommand(sql, con)
            ' Passes an empty string when Operation_Day is Nothing, so the parameter always
            ' carries a value.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()

            ' COUNT(*) always yields exactly one row, so Rows(0) exists. Exit Sub leaves DAY_FLAG
            ' and the day untouched, and the user can retry after clearing the returns.
            If DT1.Rows(0).ItemArray(0) > 0 Then
                MsgBox("Need to check Open Return Order First from Operations --> Return Order --> Open Return Order")
                Exit Sub
            Else
                ' Shown non-modally. This handler itself does not reset DAY_FLAG or the menu
                ' caption.
                Frm_End_Of_Day.Show()
            End If
        Else
            ' Every query in this branch filters or inserts on this date.
            Operation_Day = Today
            'Checking if there is any previous orders in the same day with login date from user
            sql = " select max(order_ID)FROM operation_day where status='1' and operation_day=@Operation_Day  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            ' The grid is used only to read that single cell back. A NULL maximum reads as an
            ' empty string and selects the first-day case.
            DG_Temp.DataSource = DT1

            If DG_Temp.Item(0, 0).Value.ToString = "" Then
                Operation_Day_Order_ID = "1"
            Else
                Operation_Day_Order_ID = DG_Temp.Item(0, 0).Value.ToString
                ' Converts the text to an integer, adds 1, and stores the result back as text.
                ' Example: "2" becomes "3".
                Operation_Day_Order_ID = CInt(Operation_Day_Order_ID) + 1
            End If
            'End of Qurey


            'START DAY
            sql = " insert into operation_day (operation_day,status,order_id) values ( @Operation_Day,'0',@Order_ID)"
            ' Inserts the day as status '0'. Because the max above ignores status '0' rows,
            ' starting again before this day is closed gives the same Operation_Day_Order_ID.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            cmd.Parameters.AddWithValue("@Order_ID", Operation_Day_Order_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Soft-deletes uninvoiced orders (I_ID '0') that are still live and stamps them 'START
            ' DAY'. Only an order of the new day with the new Operation_Day_Order_ID is kept. This
            ' runs after the new ID is computed because it filters on it.
            sql = " Update Order_Main Set O_Status='1', Modified_By='START DAY',Delete_Flag='1',
                Delete_By='START DAY',Delete_Date=@Delete_Date  where I_ID ='0' and Delete_Flag='0'
            and not (operation_day = @Operation_Day and Operation_Day_Order_ID = @Order_ID) "


            cmd = New SqlCommand(sql, con)
            ' The deletion time is stored as text in the current culture's date format, not as a
            ' DateTime value.
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            cmd.Parameters.AddWithValue("@Order_ID", Operation_Day_Order_ID)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Reached only after both statements have run. An exception above would skip the
            ' button enabling and leave DAY_FLAG unchanged.
            Cls_Other_Functions.LocalizedMsgBox("Start DAY Successfully Done!", MsgBoxStyle.Exclamation, " ")
            ' Together with DAY_FLAG below, this routes the next click on this item to the
            ' end-of-day branch.
            MI_Start_Day.Text = "End Of Day"
            ' Enables the sales, order, purchase, cash and consignment buttons for the open day.
            B_Production_Orders.Enabled = True
            B_Sales_New.Enabled = True
            B_Repair_Orders.Enabled = True
            B_Online_Orders.Enabled = True
            B_Sales_Orders.Enabled = True
            B_Gold_Purchase.Enabled = True
            B_Cash_Management.Enabled = True
            B_Consignment_Actions.Enabled = True
            B_Consignment_New.Enabled = True
            B_Consignment_Open.Enabled = True

            ' Enables the operations menu and the factory, status-check, open-order, simulation
            ' and return buttons.
            MI_Operations.Enabled = True
            B_Factory_Operations.Enabled = True
            B_Other_Operations.Enabled = True
            B_Check_Status.Enabled = True
            B_Sales_Open_Orders.Enabled = True
            B_SALES_SIMULATION.Enabled = True
            B_Sales_Return.Enabled = True

            ' Each new day starts again at shift "1".
            Shift_Id = "1"
            DAY_FLAG = 1 ' Variable to let the system when Opening Good Mornning
            'Setting Up Currency on Open Day
            Frm_Setup_Exchange_Rates.Show()
            If Rep_Funds = "ON" Then
                Frm_Setup_Funds.Show()
            End If
        End If
    End Sub

    Private Sub ListOfAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfAccountsToolStripMenuItem.Click
        Frm_Reports_Other_Accounts.Show()
    End Sub

    Private Sub AccountsStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsStatementToolStripMenuItem.Click
        ' Frm_LookUp serves many menu items. Receiver must be set before Show so the lookup knows
        ' which mode to run.
        Frm_LookUp.Receiver = "Other Account Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub RevokeProductMaintenanceOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevokeProductMaintenanceOrderToolStripMenuItem.Click
        Frm_Operations_Return_Production_Maintenance_Order.Show()
    End Sub

    Private Sub DeleteExpenseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteExpenseToolStripMenuItem.Click
        ' One form handles both expense and supplier-purchase deletion. Type picks which, and must
        ' be set before Show.
        Frm_Operations_Delete_Expense.Type = "Expense"
        Frm_Operations_Delete_Expense.Show()
    End Sub

    Private Sub DeletePurchaseFromSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletePurchaseFromSupplierToolStripMenuItem.Click
        Frm_Operations_Delete_Expense.Type = "Supplier"
        Frm_Operations_Delete_Expense.Show()
    End Sub

    Private Sub GoldPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldPurchaseToolStripMenuItem.Click
        ' Receiver "NEW" is set before the purchase form is shown.
        Frm_Operations_Purchase_From_Supplier.Receiver = "NEW"
        Frm_Operations_Purchase_From_Supplier.Show()
    End Sub

    Private Sub ExpensesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensesToolStripMenuItem.Click
        Frm_Reports_Supplier_Purchases.Show()
    End Sub

    Private Sub ExpenseReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseReportToolStripMenuItem.Click
        Frm_Reports_Expenses.Show()
    End Sub

    Private Sub StonesInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesInventoryToolStripMenuItem.Click
        Frm_Reports_Gem_Inventory.Show()
    End Sub
    ''' <summary>
    ''' Left empty, so clicking the gold picture does nothing.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PB_Kitco_Gold.Click

    End Sub

    Private Sub TB_Sales_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub MenuStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub CashManagementToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Records a delivery as finished. Delivered To is required. Identifier selects the Instalments
    ''' or Product table, and Temp_ID, possibly trimmed, becomes the row ID. The photo update runs
    ''' afterwards, and the order panel is hidden at the end.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click

        If Me.T_O_D_Delivered_To.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Delivered To is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Record_ID stays equal to Temp_ID unless the prefix rule below trims it.
        Dim Record_ID As String = Temp_ID
        If Identifier = "Instalment" Then
            sql = "Update Instalments set Delivery_Status='Finished',
            Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Delivery_Notes  where ID =@ID "

        Else
            ' An ID starting with "400" or "600" and longer than three characters loses those
            ' three characters. Example: "4001234" becomes "1234". A bare "400" fails the length
            ' test and is used unchanged. Both Product branches run the same SQL and differ only
            ' in Record_ID.
            If (Temp_ID.StartsWith("400") Or Temp_ID.StartsWith("600")) And Len(Temp_ID) > 3 Then
                sql = "Update Product set Delivery_Status='Finished',Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Delivery_Notes  where ID =@ID  "
                Record_ID = Temp_ID.Substring(3).ToString()
            Else
                sql = "Update Product set Delivery_Status='Finished',Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Delivery_Notes  where ID =@ID  "
            End If

        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Delivered_To", SqlDbType.NVarChar).Value = Me.T_O_D_Delivered_To.Text
        ' The delivering user is the login name in upper case. The time is stored as
        ' culture-formatted text.
        cmd.Parameters.Add("@Delivered_By", SqlDbType.NVarChar).Value = UCase(Frm_Login.T_USER.Text)
        cmd.Parameters.Add("@Delivered_Time", SqlDbType.NVarChar).Value = CStr(Now)
        cmd.Parameters.Add("@Delivery_Notes", SqlDbType.NVarChar).Value = Me.T_O_D_Notes.Text
        ' An empty string replaces a Nothing ID, so the parameter is always supplied.
        cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Record_ID, "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The photo is saved in its own Try after the delivery update has already been committed.
        ' A failed image therefore leaves the delivery recorded without Image2. It goes to the
        ' Product row just delivered; Instalments has no Image2, so an instalment keeps none.
        Try
            If Identifier = "Instalment" Then Exit Try
            sql = " Update Product set
                            Image2=@Image2
                            Where ID=@ID  "

            '>>Taking Original Image as Image2
            Dim Mst As New MemoryStream()
            ' If PB_Image2 has no background image, constructing the Bitmap throws and control
            ' moves to the Catch, so no Image2 is written.
            Dim bmp As Bitmap = New Bitmap(Me.PB_Image2.BackgroundImage)
            Dim Image_Size As Double = 1
            Dim Image_Pixels As Integer = 500
            ' The bitmap is resized and padded by Cls_Other_Functions with these two settings,
            ' then encoded as JPEG into the memory stream. Its bytes become the Image parameter.
            Dim res As Image = Cls_Other_Functions.ResizeAndPadImageWithCompression(bmp, Image_Size, Image_Pixels)
            res.Save(Mst, System.Drawing.Imaging.ImageFormat.Jpeg)

            ' Here con is opened before the command is built, so any failure from this point on
            ' leaves it open until the Catch closes it.
            con.Open()
            cmd = New SqlCommand(sql, con)

            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = If(Record_ID, "")
            cmd.Parameters.Add("@Image2", SqlDbType.Image).Value = Mst.ToArray()

            cmd.ExecuteNonQuery()
            con.Close()
        Catch

            ' The inner Try swallows errors from Close, so a failed image never surfaces to the
            ' user.
            Try
                con.Close()

            Catch

            End Try

        End Try


        ' The panel is hidden whether or not the photo was saved.
        Me.P_Order.Visible = False
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles B_O_Close.Click
        ' Closes the panel without writing anything.
        Me.P_Order.Visible = False

    End Sub

    Private Sub T_Selling_Price_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub T_S_REF_NUMBER_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub T_O_Number_TextChanged(sender As Object, e As EventArgs) Handles T_O_Number.TextChanged

    End Sub

    Private Sub RevokeClientInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevokeClientInvoiceToolStripMenuItem.Click
        Frm_Operations_Revoke_Invoice.Show()
    End Sub

    Private Sub MigratedInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inv_Maintenance_Diamonds_Predefined_Price.Click
        Frm_Operations_Inventory_Maintenance_Production.Show()
    End Sub

    Private Sub SendLogFileToSupportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendLogFileToSupportToolStripMenuItem.Click

        ' Sender_ID is joined directly to "Jewelry" with no separator, both in the subject and in
        ' the signature.
        Dim Customer_Name As String = Sender_ID
        Dim Subject_Text = Customer_Name & "Jewelry - Change Log"

        Dim Body_Text = "Dear Client," & vbCrLf & vbCrLf &
            "Attached you may find your change log." & vbCrLf & vbCrLf &
            "Best Regards," & vbCrLf & vbCrLf &
            Customer_Name & "Jewelry"

        ' Sends the change-log workbook from a fixed local path as an attachment to a fixed
        ' support recipient.
        C_Send_Email.Fn_Send_Email("1", Subject_Text, Body_Text, "C:\Backoffice\Change Log.xlsx", "support@vendor.example")
    End Sub

    Private Sub StoneNameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StoneNameToolStripMenuItem.Click
        Frm_Setup_Stone_Names.Show()
    End Sub

    Private Sub InventoryAuditLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryAuditLogToolStripMenuItem.Click
        Frm_Reports_Inventory_Audit_Log.Show()
    End Sub

    Private Sub ReadyMandeDimaondsItemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_New_Inv_Diamonds.Click
        Frm_Operations_PO_Diamond_Item.Show()
    End Sub

    Private Sub ClientDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientDetailsToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Details"
        Frm_LookUp.Show()
    End Sub

    Private Sub NewOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewOrderToolStripMenuItem.Click
        Frm_Operations_Consignment_Order.Receiver = "New Order"
        Frm_Operations_Consignment_Order.Show()
    End Sub

    Private Sub RePrintOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintOrderToolStripMenuItem.Click
        Frm_Lookup_Consignment.receiver = "Report"
        Frm_Lookup_Consignment.Show()
    End Sub

    Private Sub OrderManagementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OrderManagementToolStripMenuItem1.Click
        Frm_Lookup_Consignement_Orders.Show()
    End Sub

    Private Sub ConsignmentActionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConsignmentActionsToolStripMenuItem.Click
        Frm_Operations_Consignment_Orders_Actions.Show()
    End Sub

    Private Sub T_Cash_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cash.KeyPress
        ' Keys.Back and Keys.Delete equal the character codes of backspace and '.', so digits,
        ' backspace and a period pass this test. Everything else is swallowed.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If (e.KeyChar = ".") Then
                ' Allows only one period. Example: with "12.5" in the box, a further "." is
                ' blocked.
                If (T_Cash.Text.IndexOf(".") > -1) Then
                    e.Handled = True
                End If   '// IndexOf() 
            End If   '// if (key == ".")
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Polish_Click(sender As Object, e As EventArgs) Handles B_Polish.Click
        Frm_LookUp.Receiver = "Polish Operation New"
        Frm_LookUp.Show()

    End Sub

    Private Sub B_Polish_Pending_Orders_Click(sender As Object, e As EventArgs) Handles B_Polish_Pending_Orders.Click
        Frm_Pending_Orders.Show()
    End Sub

    Private Sub B_Special_Orders_Management_Click(sender As Object, e As EventArgs) Handles B_Special_Orders_Management.Click
        Frm_Operations_Special_Order.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles B_Chec_Order_Status.Click
        ' Opens the order-status panel with all result labels and the delivery sub-panel hidden,
        ' so no earlier result shows, and puts focus on the order number box.
        Me.P_Order.Visible = True
        Me.L_O_Status.Visible = False
        Me.L_O_Client.Visible = False
        Me.L_O_Balance.Visible = False
        Me.L_O_Type.Visible = False
        Me.L_O_Total.Visible = False
        Me.L_O_Delivery_Status.Visible = False
        Me.P_O_Delivery.Visible = False
        Me.T_O_Number.Focus()

    End Sub

    Private Sub Button1_Click_2(sender As Object, e As EventArgs) Handles B_Check_Selling_Price.Click

        ' Shows the price-check panel with an empty verdict label, ready for a reference number.
        Me.P_Cost_Price.Visible = True

        Me.L_PRICE_VALIDITY.Text = ""
        Me.T_S_REF_NUMBER.Focus()
    End Sub

    ''' <summary>
    ''' Resets every price-check field and the gallery image, then hides the panel.
    ''' </summary>
    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        Me.T_S_REF_NUMBER.Clear()
        Me.T_Selling_Price.Clear()
        Me.T_QTY.Clear()
        Me.T_Description.Clear()
        Me.T_Warehouse.Clear()
        Me.T_DETAILS.Clear()
        Me.T_Discount.Clear()
        Me.T_Check_Selling_Price.Clear()
        Me.T_S_EXT_NUMBER.Clear()
        Me.T_Cost_Price.Clear()
        Me.PB_Gallery1.BackgroundImage = Nothing
        Me.P_Cost_Price.Visible = False

    End Sub

    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        ' Character code 39, the single quote, is never typed into the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter resets RowCount to 0 before the price lookup runs.
        If Asc(e.KeyChar) = Keys.Enter Then
            RowCount = 0
            Check_Item_Selling_Price()

        End If
    End Sub

    Private Sub L_Payment_Reminders_DoubleClick(sender As Object, e As EventArgs) Handles L_Payment_Reminders.DoubleClick
        Frm_Reports_Payment_Reminders.Show()
    End Sub

    Private Sub L_Birthday_DoubleClick(sender As Object, e As EventArgs) Handles L_Birthday.DoubleClick
        Frm_Bulk_SMS_Birthday_New.Show()
    End Sub

    Private Sub L_Open_Orders_DoubleClick(sender As Object, e As EventArgs) Handles L_Open_Orders.DoubleClick
        Frm_LookUp_Orders.Show()
    End Sub

    Private Sub L_Pending_SMS_DoubleClick(sender As Object, e As EventArgs) Handles L_Pending_SMS.DoubleClick
        Frm_Bulk_SMS_Reprocess_Pending.Show()
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        ' Any error while opening the enlarge popup is ignored.
        Try
            Frm_Popup_Enlarge_Image.receiver = "Main Screen"
            Frm_Popup_Enlarge_Image.Show()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Sets the verdict label only for piece items of type "Purchase Order" and for "Diamond PO" or
    ''' "Gold PO" items. Other types leave the label as it was. The allowed floor is the selling
    ''' price minus Default_Discount percent.
    ''' </summary>
    Public Sub Validate_Selling_Price()

        If Inventory_Type = "Purchase Order" And Item_Type = "Piece" Then

            ' Example: selling 1000, discount 10, cost 700 gives a floor of 900. A check price of
            ' 850 reads as crossed; 950 is accepted; 650 is under cost. Exactly 900 or exactly 700
            ' also read as crossed, because the first test wins. With discount 0 the first test is
            ' skipped, so only the cost rule applies. Any text that fails to parse clears the
            ' label.
            Try
                ''Applying default_discount to the selling price then checking if entered_price equal to or greater than cost/discounted price
                Dim Discounted_Price As String = CStr(CDbl(T_Selling_Price.Text) - (CDbl(T_Selling_Price.Text) * CDbl(Default_Discount) * 0.01))

                ' This Function is used for checking the possibility of applying discount 
                If CDbl(T_Check_Selling_Price.Text) <= CDbl(Discounted_Price) And CDbl(T_Check_Selling_Price.Text) >= CDbl(Cost_Price) And Default_Discount <> 0 Then
                    Me.L_PRICE_VALIDITY.Text = "You Have Crossed the Allowed Discount"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.Red


                    'Checking If price under cost: Not Accepted 
                ElseIf CDbl(T_Check_Selling_Price.Text) <= CDbl(Cost_Price) Then
                    Me.L_PRICE_VALIDITY.Text = "Price Not Accepted - Under Cost"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.Red

                Else
                    Me.L_PRICE_VALIDITY.Text = "Price Accepted"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.ForestGreen

                End If
            Catch

                Me.L_PRICE_VALIDITY.Text = ""
            End Try
        ElseIf Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then
            ' Applies the same rules as the piece branch, for diamond and gold purchase orders of
            ' any Item_Type.
            Try
                ''Applying default_discount to the selling price then checking if entered_price equal to or greater than cost/discounted price
                Dim Discounted_Price As String = CStr(CDbl(T_Selling_Price.Text) - (CDbl(T_Selling_Price.Text) * CDbl(Default_Discount) * 0.01))

                ' This Function is used for checking the possibility of applying discount 
                If CDbl(T_Check_Selling_Price.Text) <= CDbl(Discounted_Price) And CDbl(T_Check_Selling_Price.Text) >= CDbl(Cost_Price) And Default_Discount <> 0 Then
                    Me.L_PRICE_VALIDITY.Text = "You Have Crossed the Allowed Discount"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.Red


                    'Checking If price under cost: Not Accepted 
                ElseIf CDbl(T_Check_Selling_Price.Text) <= CDbl(Cost_Price) Then
                    Me.L_PRICE_VALIDITY.Text = "Price Not Accepted - Under Cost"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.Red

                Else
                    Me.L_PRICE_VALIDITY.Text = "Price Accepted"
                    Me.L_PRICE_VALIDITY.ForeColor = Color.ForestGreen

                End If
            Catch

                Me.L_PRICE_VALIDITY.Text = ""
            End Try
        End If


    End Sub

    Private Sub T_Check_Selling_Price_KeyDown(sender As Object, e As KeyEventArgs) Handles T_Check_Selling_Price.KeyDown

    End Sub

    Private Sub PB_Image2_DoubleClick(sender As Object, e As EventArgs) Handles PB_Image2.DoubleClick
        ' Receiver tells the popup which caller's image to enlarge.
        Frm_Popup_Enlarge_Image.receiver = "Repair Tracking"
        Frm_Popup_Enlarge_Image.Show()
    End Sub

    Private Sub T_S_EXT_NUMBER_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_EXT_NUMBER.KeyPress
        ' Behaves like the reference-number box: a single quote is blocked, and Enter resets
        ' RowCount and runs the same price lookup.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            RowCount = 0
            Check_Item_Selling_Price()

        End If
    End Sub

#Region "Hovering Labels"
    ''' <summary>
    ''' Each hover pair shows its caption 5 pixels below the icon, aligned to its left edge, and
    ''' hides it again when the mouse leaves.
    ''' </summary>
    Private Sub BP_360_MouseEnter(sender As Object, e As EventArgs) Handles BP_360.MouseEnter
        L_360.Visible = True
        L_360.Location = New Point(Me.BP_360.Location.X, Me.BP_360.Location.Y + Me.BP_360.Height + 5)
    End Sub

    Private Sub BP_360_MouseLeave(sender As Object, e As EventArgs) Handles BP_360.MouseLeave
        L_360.Visible = False
    End Sub

    Private Sub BP_Finger_Print_MouseEnter(sender As Object, e As EventArgs) Handles BP_Finger_Print.MouseEnter
        ' The fingerprint icon's caption is L_Face_Attendance.
        L_Face_Attendance.Visible = True
        L_Face_Attendance.Location = New Point(Me.BP_Finger_Print.Location.X, Me.BP_Finger_Print.Location.Y + Me.BP_Finger_Print.Height + 5)
    End Sub

    Private Sub BP_Finger_Print_MouseLeave(sender As Object, e As EventArgs) Handles BP_Finger_Print.MouseLeave
        L_Face_Attendance.Visible = False
    End Sub

    Private Sub BP_Dashboard_MouseEnter(sender As Object, e As EventArgs) Handles BP_Dashboard.MouseEnter
        L_My_Dashboard.Visible = True
        L_My_Dashboard.Location = New Point(Me.BP_Dashboard.Location.X, Me.BP_Dashboard.Location.Y + Me.BP_Dashboard.Height + 5)
    End Sub

    Private Sub BP_Dashboard_MouseLeave(sender As Object, e As EventArgs) Handles BP_Dashboard.MouseLeave
        L_My_Dashboard.Visible = False
    End Sub

    Private Sub PictureBox2_MouseEnter(sender As Object, e As EventArgs) Handles PictureBox2.MouseEnter
        L_PostIt.Visible = True
        L_PostIt.Location = New Point(Me.PictureBox2.Location.X, Me.PictureBox2.Location.Y + Me.PictureBox2.Height + 5)
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        L_PostIt.Visible = False
    End Sub
#End Region

    Private Sub L_Scheduled_Messages_DoubleClick(sender As Object, e As EventArgs) Handles L_Scheduled_Messages.DoubleClick
        ' Double-clicking a dashboard label opens the matching list form.
        Frm_Operations_Scheduled_Messages.Show()
    End Sub

    Private Sub L_Anniversary_DoubleClick(sender As Object, e As EventArgs) Handles L_Anniversary.DoubleClick
        Frm_Reports_Clients_Anniversary.Show()
    End Sub


End Class
