' Connects the main form's menu items, ribbon buttons and picture boxes to the forms they open. It
' also runs an order lookup typed into T_O_Number. Most handlers call Show on a form's default
' instance, and a few first set a receiver value or an option on that form. The lookup reads the
' typed prefix to choose a table and key column, then runs one parameterized query through the
' shared sql, cmd, adp and con fields. It fills the order labels and the delivery panel and sets
' the shared Client_Name, Client_ID, Mobile and Identifier values. Other handlers reset gem
' inventory validation, log an ad click to a separate database, load a picked image and expand or
' collapse the P1 to P4 sections.
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Global Declarations"

#End Region

#Region "New Menu"

    ''' <summary>
    ''' GoldPurchaseReportToolStripMenuItem_Click_1 opens this same report form from the
    ''' MI_Gold_Purchase_Report menu item.
    ''' </summary>
    Private Sub GoldPurchaseReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TB_Reports_Gold_Purchase.Click
        Frm_Reports_Buy_Gold_Diamond_Report.Show()
    End Sub

    Private Sub OrdersReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Operations_Return_Order.Click
    End Sub

    Private Sub PrintersSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintersSetupToolStripMenuItem.Click
        Frm_Setup_Configure_Printers.Show()
    End Sub

    Private Sub SalesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesReportToolStripMenuItem.Click
        Frm_Reports_Sales.Show()
    End Sub

    Private Sub SendSMSToAllClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendSMSToAllClientsToolStripMenuItem.Click
        Frm_Bulk_SMS_Main.Show()
    End Sub

    Private Sub StatisticsReportToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub SetupClientGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupClientGroupsToolStripMenuItem.Click
        Frm_Setup_Group.Show()
    End Sub

    Private Sub ProductsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductsToolStripMenuItem.Click
        Frm_Setup_Products.Show()
    End Sub


    Private Sub ClientRVFromMaintenanceOrderToolStripMenuItem_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub ReProcessPendingSMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReProcessPendingSMSToolStripMenuItem.Click
        Frm_Bulk_SMS_Reprocess_Pending.Show()
    End Sub

    ''' <summary>
    ''' The lookup acts only on Enter. The prefix sets the key: "RO" and "IO" match the full typed
    ''' text against Ref_Number, while a single "R", "I" or "P" strips the letter and matches the
    ''' rest against ID. For example, "R15" queries Product where ID is 15, but "RO15" queries
    ''' Product where Ref_Number is "RO15".
    ''' </summary>
    Private Sub T_O_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Number.KeyPress
        ' This runs on every key press, so the previous order's picture is cleared as soon as the
        ' user starts typing a new number.
        PB_Image2.BackgroundImage = Nothing

        ' KeyChar is compared by character code, and Enter arrives as 13, which equals Keys.Enter.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Every exception in the lookup is reported as a missing order. This includes an empty
            ' result from the reference query and a failed database call.
            Try
                Dim tbl As DataTable
                Dim Order_Key As String = ""
                ' Only the instalment branches set it, so an earlier instalment's value must not
                ' send a later order's delivery to Instalments.
                Identifier = ""


                ' The two-letter prefixes are tested before the one-letter ones, because "RO12"
                ' also starts with "R" and would otherwise be read as product ID "O12".
                If T_O_Number.Text.StartsWith("RO") Or T_O_Number.Text.StartsWith("ro") Then
                    Temp_ID = T_O_Number.Text

                    ' This first query finds the internal id for the reference number so that
                    ' Temp_ID holds an id, the same as in the ID-based branches.
                    sql = "select id from product where ref_number = @Ref_Number "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = Temp_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim Temp_CMST As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Temp_CMST)
                    con.Close()

                    ' If no product has this reference number, Rows(0) throws and the outer Catch
                    ' shows "Order doesn't exist".
                    Temp_ID = Temp_CMST.Rows(0).ItemArray(0).ToString

                    ' The prefix stays in Order_Key because the main query compares it with
                    ' Ref_Number as typed.
                    Order_Key = T_O_Number.Text
                    ' The later code reads these columns by position from 0 to 12, so every
                    ' branch's query must keep the same column order. Image2 is read by name.
                    sql = "Select status,C.Name,C.Account_Balance,Type,Total_Selling_Price,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,Paid_Amount,C.ID,C.Mobile,O.Image2 FROM   Product o, Clients C  where Client_ID = C.ID and O.Ref_Number = @Order_Key "

                ElseIf T_O_Number.Text.StartsWith("IO") Or T_O_Number.Text.StartsWith("io") Then

                    Temp_ID = T_O_Number.Text

                    sql = "select id from Instalments where ref_number = @Ref_Number "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.Add("@Ref_Number", SqlDbType.NVarChar).Value = Temp_ID
                    adp = New SqlDataAdapter(cmd)
                    Dim Temp_CMST As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Temp_CMST)
                    con.Close()

                    ' As in the product branch, a reference number with no matching instalment
                    ' throws here and is reported as a missing order.
                    Temp_ID = Temp_CMST.Rows(0).ItemArray(0).ToString
                    Identifier = "Instalment"

                    Order_Key = T_O_Number.Text
                    ' The instalment query returns the literal 'Instalment' in the type slot and
                    ' an empty paid amount, and it has no Image2 column. The image load below
                    ' therefore always falls into its Catch for instalments.
                    sql = "Select status,C.Name,C.Account_Balance,'Instalment',Amount,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,'',C.ID,C.Mobile FROM   Instalments o, Clients C  where C_ID = C.ID and O.Ref_Number = @Order_Key "

                ElseIf T_O_Number.Text.StartsWith("R") Or T_O_Number.Text.StartsWith("r") Then
                    ' Substring(1) drops only the first character, so "r42" gives the key "42".
                    Temp_ID = T_O_Number.Text.Substring(1)

                    Order_Key = T_O_Number.Text.Substring(1).ToString
                    sql = "Select status,C.Name,C.Account_Balance,Type,Total_Selling_Price,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,Paid_Amount,C.ID,C.Mobile,O.Image2 FROM   Product o, Clients C  where Client_ID = C.ID and O.ID = @Order_Key "

                ElseIf T_O_Number.Text.StartsWith("I") Or T_O_Number.Text.StartsWith("i") Then
                    ' Identifier is set to "Instalment" only here and in the "IO" branch. The
                    ' reset above clears it for every other kind of order.
                    Temp_ID = T_O_Number.Text.Substring(1)
                    Identifier = "Instalment"
                    Order_Key = T_O_Number.Text.Substring(1).ToString
                    sql = "Select status,C.Name,C.Account_Balance,'Instalment',Amount,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,'',C.ID,C.Mobile FROM   Instalments o, Clients C  where C_ID = C.ID and O.ID = @Order_Key "
                ElseIf T_O_Number.Text.StartsWith("P") Then

                    ' Only an uppercase "P" reaches this branch. A lowercase "p" matches none of
                    ' the prefixes.
                    Temp_ID = T_O_Number.Text.Substring(1)

                    Order_Key = T_O_Number.Text.Substring(1).ToString
                    ' Production orders report T_Total_Selling as the total and the literal
                    ' 'Production Order' as the type, in the same column positions as the other
                    ' queries.
                    sql = "Select o.Status, C.Name, C.Account_Balance, 'Production Order' AS Expr1, o.T_Total_Selling, o.Delivery_Status, o.Delivered_To, o.Delivered_By, o.Delivered_Time, o.Delivery_Notes,'',C.ID,C.Mobile,O.Image2 " & _
                     " FROM   Production_Order o, Clients C " & _
                     " where c_ID = C.ID and O.ID = @Order_Key "
                End If


                ' One command serves every branch, because each branch has set sql and Order_Key
                ' to the same @Order_Key shape.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.Add("@Order_Key", SqlDbType.NVarChar).Value = Order_Key
                adp = New SqlDataAdapter(cmd)
                tbl = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(tbl)
                con.Close()
                ' The result is bound to DG_Temp, and the labels below read values back from the
                ' grid by column index and row 0.
                DG_Temp.DataSource = tbl
                If tbl.Rows.Count > 0 Then
                    ' Columns 0 to 9 fill the status, client, balance, type, total and delivery
                    ' fields. Column 10, the paid amount, is not read.
                    L_O_Status.Text = "Status: " & DG_Temp.Item(0, 0).Value.ToString
                    L_O_Client.Text = "Client: " & DG_Temp.Item(1, 0).Value.ToString
                    ' Client_Name, Client_ID and Mobile are shared fields, so they keep this
                    ' order's client after the handler returns.
                    Client_Name = DG_Temp.Item(1, 0).Value.ToString
                    L_O_Balance.Text = "Balance: " & DG_Temp.Item(2, 0).Value.ToString
                    L_O_Type.Text = "Type: " & DG_Temp.Item(3, 0).Value.ToString
                    L_O_Total.Text = "Total: " & DG_Temp.Item(4, 0).Value.ToString
                    L_O_Delivery_Status.Text = "Delivery Status: " & DG_Temp.Item(5, 0).Value.ToString
                    T_O_D_Delivered_To.Text = DG_Temp.Item(6, 0).Value.ToString
                    L_O_D_Delivered_By.Text = "Delivered By: " & DG_Temp.Item(7, 0).Value.ToString
                    L_O_D_Delivery_Time.Text = "Delivered Date/Time: " & DG_Temp.Item(8, 0).Value.ToString
                    T_O_D_Notes.Text = DG_Temp.Item(9, 0).Value.ToString
                    Client_ID = DG_Temp.Item(11, 0).Value.ToString
                    Mobile = DG_Temp.Item(12, 0).Value.ToString

                    Try
                        ' The cast fails when Image2 is missing or DBNull, and the Catch then
                        ' leaves the picture empty. Copying into a new Bitmap lets the source
                        ' image and stream be disposed while the picture box keeps its own copy.
                        Dim tmpStr As New MemoryStream(CType(tbl.Rows(0)("Image2"), Byte()))
                        Using tmpImg As Image = Image.FromStream(tmpStr)
                            PB_Image2.BackgroundImage = New Bitmap(tmpImg)
                        End Using
                        PB_Image2.BackgroundImageLayout = ImageLayout.Zoom
                        tmpStr.Dispose()
                    Catch
                        PB_Image2.BackgroundImage = Nothing
                    End Try


                    ' A pending order has no delivery yet, so the delivered-by and delivery-time
                    ' labels are hidden and the recipient and notes boxes are emptied; its panel is
                    ' enabled to record the delivery. A delivered order's panel is enabled only for
                    ' the Admin profile.
                    If DG_Temp.Item(5, 0).Value.ToString = "Pending" Then

                        L_O_D_Delivered_By.Visible = False
                        L_O_D_Delivery_Time.Visible = False
                        P_O_Delivery.Enabled = True
                        T_O_D_Delivered_To.Clear()
                        T_O_D_Notes.Clear()

                    Else

                        L_O_D_Delivered_By.Visible = True
                        L_O_D_Delivery_Time.Visible = True

                        If User_Profile = "Admin" Then
                            P_O_Delivery.Enabled = True
                        Else
                            P_O_Delivery.Enabled = False
                        End If
                    End If


                    ' The order panel and the cash entry controls appear only after a row is
                    ' found. On a miss they keep whatever visibility they had.
                    P_O_Delivery.Visible = True
                    L_O_Status.Visible = True
                    L_O_Client.Visible = True
                    L_O_Balance.Visible = True
                    L_O_Type.Visible = True
                    L_O_Total.Visible = True
                    L_O_Delivery_Status.Visible = True
                    L_Cash_Amount.Visible = True
                    T_Cash.Visible = True
                    B_Cash.Visible = True

                    ' The number box is cleared and focus moves to B_O_Close, so the box is empty
                    ' for the next lookup.
                    T_O_Number.Clear()
                    B_O_Close.Focus()

                Else

                    Cls_Other_Functions.LocalizedMsgBox("This order doesn't exist!")

                End If
            Catch
                ' An exception can leave the connection open between Open and Close, so it is
                ' closed here before the message is shown.
                con.Close()
                Cls_Other_Functions.LocalizedMsgBox("Order doesn't exist", MsgBoxStyle.Information, "")
            End Try
        End If
    End Sub

    Private Sub FundsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Setup_Funds.Click
        Frm_Setup_Funds.Show()
    End Sub
    Private Sub StoneAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Setup_Stone_Accounts.Show()
    End Sub

    Private Sub DiamondsAndColoredStonesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_New_Inv_Gems.Click
        Frm_Operations_PO_Gems.Show()
    End Sub

    Private Sub GoldMontureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_New_Inv_Gold.Click
        Frm_Operations_Gold_Silver_PO.Show()
    End Sub

    Private Sub PurchaseOrderToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PurchaseOrderToolStripMenuItem1.Click
        Frm_Reports_Purchase_Orders.Show()
    End Sub

    Private Sub GoldInventoryMaintenanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inv_Maintenance_Gold.Click
        Frm_Operations_Inventory_Maintenance_Gold.Show()
    End Sub

    Private Sub StonesInventoryMaitnenanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inv_Maintenance_Gems.Click
        Frm_Operations_Inventory_Maintenance_Gems.Show()
    End Sub

    Private Sub ReprintInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReprintInvoiceToolStripMenuItem.Click
        ' The receiver value is assigned before Show, so it is already in place when the lookup
        ' form loads.
        Frm_lookUp_Invoice.receiver = "Report"
        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub NewSalesOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSalesOrderToolStripMenuItem.Click
        Frm_LookUp_Orders.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)
        Frm_Operations_Gold_Silver_PO.Show()
    End Sub

    'Sales Orders
    Private Sub B_Online_Orders_Click(sender As Object, e As EventArgs) Handles B_Online_Orders.Click
        Frm_Lookup_Online_Orders.Show()
    End Sub

    Private Sub MI_Tools_Funds_Report_Click(sender As Object, e As EventArgs) Handles MI_Tools_Funds_Report.Click
        Frm_Reports_Fund_Statement.Show()
    End Sub

    Private Sub GoldDismantlingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldDismantlingToolStripMenuItem.Click
        Frm_Operations_Gold_Dismantling.Show()
    End Sub

    Private Sub PurchaseFromSupplierDynamicToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseFromSupplierDynamicToolStripMenuItem.Click
        Frm_Operations_Supplier_WholeSale.Show()
    End Sub

    Private Sub AllClientsStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllClientsStatementToolStripMenuItem.Click
        Frm_Accounts_Clients_Statement.Show()
    End Sub

    Private Sub SendEmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendEmailToolStripMenuItem.Click
        Frm_Bulk_Email.Show()
    End Sub

    Private Sub MI_Tools_Funds_Statement_Report_Click(sender As Object, e As EventArgs) Handles MI_Tools_Funds_Statement_Report.Click
        Frm_Reports_Warehouses_Funds.Show()
    End Sub

    Private Sub MI_Tools_Repairs_Report_Click(sender As Object, e As EventArgs) Handles MI_Tools_Repairs_Report.Click
        ' The repair orders option is checked before Show, so the report opens with that option
        ' selected.
        Frm_Reports_Maintenance_Sepcial_Orders.RB_Repair_Orders.Checked = True
        Frm_Reports_Maintenance_Sepcial_Orders.Show()
    End Sub

    Private Sub MI_Reports_Sales_Archive_Click(sender As Object, e As EventArgs) Handles MI_Reports_Sales_Archive.Click
        Frm_Reports_Sales_Archive.Show()
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click
    End Sub

    Private Sub B_WHOLESALES_RV_Click(sender As Object, e As EventArgs) Handles B_WHOLESALES_RV.Click
        Frm_Operations_Whole_Sales_RV.Show()
    End Sub

    Private Sub CountryOriginToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CountryOriginToolStripMenuItem.Click
        Frm_Setup_Origin.Show()
    End Sub

    Private Sub StonesCutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesCutToolStripMenuItem.Click
        Frm_Setup_Diamond_Cut.Show()
    End Sub

    Private Sub LocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LocationToolStripMenuItem.Click
        Frm_Setup_Location.Show()
    End Sub


    Private Sub MI_Reports_Management_Online_Orders_Click(sender As Object, e As EventArgs) Handles MI_Reports_Management_Online_Orders.Click
        Frm_Reports_Online_Orders.Show()
    End Sub

    Private Sub MI_Daily_Management_Click(sender As Object, e As EventArgs) Handles MI_Daily_Management.Click
    End Sub

    Private Sub GoldPurchaseReportToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles MI_Gold_Purchase_Report.Click
        Frm_Reports_Buy_Gold_Diamond_Report.Show()
    End Sub


    Private Sub SalesReportForSalesTeamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Tools_Sales_Report_Sales_Team.Click
        Frm_Reports_Sales_Team_Sales.Show()
    End Sub

    Private Sub GoldProductionDispatchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldProductionDispatchToolStripMenuItem.Click
        Frm_Operations_Production_Gold_Dispatch.Show()
    End Sub

    Private Sub MI_Transfer_Click(sender As Object, e As EventArgs)
        Frm_Operations_Transfer.Show()
    End Sub

    Private Sub ValidationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ValidationToolStripMenuItem.Click
        CB_Exclude_Wrong_Items.Show()
    End Sub

    Private Sub RemainingItemsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemainingItemsReportToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_Report.Show()
    End Sub

    Private Sub EmailManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmailManagementToolStripMenuItem.Click
        Frm_Setup_Email_Library.Show()
    End Sub

    Private Sub MI_Charts_Click(sender As Object, e As EventArgs) Handles MI_Reports_Settings_Order.Click
        Frm_Reports_Settings_Orders.Show()
    End Sub


    Private Sub GemsValidationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GemsValidationToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_Gems.Show()
    End Sub

    Private Sub MI_Operations_Inventory_Validation_Click(sender As Object, e As EventArgs) Handles MI_Operations_Inventory_Validation.Click

    End Sub


    Private Sub GemsRemainingItemsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GemsRemainingItemsReportToolStripMenuItem.Click
        Frm_Operations_Inventory_Validation_Report_Gems.Show()
    End Sub

    Private Sub GemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GemsToolStripMenuItem.Click
        Frm_Operations_Gems_Dispatch.Show()
    End Sub

    'Inventory Validation 
    Private Sub InventoryValidationResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryValidationResetToolStripMenuItem.Click, InventoryValidationResetToolStripMenuItem1.Click
        Frm_Operations_Inventory_Validation_Reset.Show()
    End Sub

    Private Sub GemsInventoryValidationResetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GemsInventoryValidationResetToolStripMenuItem.Click
        ' The reset runs only after the user confirms. It first copies Stones_Qty and Carat back
        ' into the inventory columns for rows whose Delete_Flag is '0', then marks every gem
        ' validation row deleted.
        If MessageBox.Show("Are you Sure you want to proceed with Reset?", " Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            sql = "Update Stones_Inventory set Stones_Qty_Inv = Stones_Qty, Carat_INV=Carat Where Delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The two updates run as separate commands with no transaction. If this one fails, the
            ' first update stays applied, and the exception is not caught in this handler.
            sql = "Update Inventory_Validation_Gems set Delete_Flag = '1' "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Cls_Other_Functions.LocalizedMsgBox("Gems Inventory Validation Reset Successfully done.", MsgBoxStyle.Information, "")
        End If
    End Sub

    Private Sub MI_Reports_Inventory_Consignment_Inventory_Click(sender As Object, e As EventArgs) Handles MI_Reports_Inventory_Consignment_Inventory.Click
        Frm_Reports_Consignment_Inventory.Show()
    End Sub

    Private Sub MI_Diamonds_Inv_By_Ounce_Click(sender As Object, e As EventArgs) Handles MI_Diamonds_Inv_By_Ounce.Click
        Frm_Reports_Inventory_Diamonds_Filter_By_Ounce.Show()
    End Sub


    Private Sub SetupHeadersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupHeadersToolStripMenuItem.Click
        Frm_Setup_Header.Show()
    End Sub

    Private Sub SetupServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupServicesToolStripMenuItem.Click
        Frm_Setup_Description.Show()
    End Sub

    Private Sub Timer2_Tick_1(sender As Object, e As EventArgs) Handles Timer2.Tick
    End Sub

    Private Sub B_CAMERA_Click(sender As Object, e As EventArgs) Handles BP_CAMERA.Click
        ' The capture form receives "Repair Image2" as its receiver before it is shown.
        Frm_Capture_Image.Receiver = "Repair Image2"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub AnydeskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnydeskToolStripMenuItem.Click
        ' The executable starts only if a file exists at the fixed path. A missing file and any
        ' start failure each produce their own error box.
        Try
            'you can change path if it is wrong
            Dim myProcess As String = "C:\Program Files (x86)\AnyDesk\AnyDesk.exe"

            ' Verify that the executable exists
            If System.IO.File.Exists(myProcess) Then
                ' Create a new process start info
                Dim startInfo As New ProcessStartInfo(myProcess)

                ' start the process
                Process.Start(startInfo)
            Else
                MessageBox.Show("AnyDesk executable not found. Please check the path.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show($"An error occurred: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub WebsiteProductListingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebsiteProductListingToolStripMenuItem.Click
        Frm_Shopify_Product_Listing.Show()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Try

            ' Launch Sticky Notes
            Dim stickyNotesPath As String = "C:\Windows\System32\StikyNot.exe"
            ' The app is started through its shell:AppsFolder id. The path assigned above is not
            ' passed to Process.Start.
            Process.Start("shell:AppsFolder\Microsoft.MicrosoftStickyNotes_8wekyb3d8bbwe!App")

        Catch ex As Exception
            Cls_Other_Functions.LocalizedMsgBox("Error Loading Windows Sticky Notes!")
        End Try
    End Sub

    Private Sub PB_Image2_Click(sender As Object, e As EventArgs) Handles PB_Image2.Click
    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles BP_Upload_Image.Click

        ' The filter accepts every file type. A non-image file or a cancelled dialog makes
        ' Image.FromFile throw, and the empty Catch leaves the current picture as it was.
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        OpenFileDialog1.ShowDialog()
        ' The chosen full path and the bare file name are kept in the shared Directory and
        ' File_Name fields, so they outlive this handler.
        Try

            ' Get the file path
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName

            ' Display the selected image in the PictureBox
            PB_Image2.BackgroundImage = Image.FromFile(Directory)
            ' Zoom scales the image to fit the box and keeps its aspect ratio.
            PB_Image2.BackgroundImageLayout = ImageLayout.Zoom
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The popup opens before the tracking insert, so an offline machine or a failed insert never
    ''' stops the image from showing.
    ''' </summary>
    Private Sub PB_Ads_Click(sender As Object, e As EventArgs) Handles PB_Ads.Click
        Frm_Popup_Enlarge_Image.receiver = "Ads Tracking"
        Frm_Popup_Enlarge_Image.Show()

        If IsInternetAvailable() Then
            Try

                ' This insert uses its own connection to TJSWEBCONNECTIONSTRING, not the shared
                ' con. The Using block disposes that connection even when the insert throws into
                ' the empty Catch.
                Using cn As New SqlConnection(TJSWEBCONNECTIONSTRING)
                    cn.Open()

                    sql = "Insert into Ads_Tracking (Entry_Date, Client_Name, Counter,Ad_Title)
                        Values(@Entry_Date, @Client_Name, @Counter,@Ad_Title) 
            "

                    cmd = New SqlCommand(sql, cn)
                    adp = New SqlDataAdapter(cmd)

                    cmd.Parameters.Add("@Ad_Title", SqlDbType.NVarChar).Value = T_Ad.Text
                    cmd.Parameters.Add("@Client_Name", SqlDbType.NVarChar).Value = Business_Name
                    cmd.Parameters.Add("@Counter", SqlDbType.NVarChar).Value = Counter
                    ' Entry_Date is stored as text made from the local clock, so its format
                    ' follows the machine's culture settings.
                    cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = CStr(Now)
                    adp.SelectCommand.ExecuteNonQuery()
                    cn.Close()
                End Using
            Catch

            End Try

        End If
    End Sub

    Private Sub MI_Inventory_Item_Details_Click(sender As Object, e As EventArgs) Handles MI_Inventory_Item_Details.Click
        Frm_Reports_Inventory_Item_Details.Show()
    End Sub

    Private Sub MI_Reports_Polish_Click(sender As Object, e As EventArgs) Handles MI_Reports_Polish.Click
    End Sub


    Private Sub ProductionLossTypeToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProductionLossTypeToolStripMenuItem1.Click
        Frm_Setup_Loss_Type.Show()
    End Sub

    Private Sub SetupServicesMappingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupServicesMappingToolStripMenuItem.Click
        Frm_Setup_Fast_Sales.Show()
    End Sub

    Private Sub B_Settings_Pending_Orders_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub ManageOtherContactsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageOtherContactsToolStripMenuItem.Click
        Frm_Other_Contacts.Show()
    End Sub

    Private Sub ImportFromCSVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportFromCSVToolStripMenuItem.Click
        Frm_Import_Contacts_csv.Show()
    End Sub

    Private Sub TransferFromSupplierToSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferFromSupplierToSupplierToolStripMenuItem.Click
        Frm_Operations_Move_Amount_Supplier_To_Supplier.Show()
    End Sub

    Private Sub AttendanceReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttendanceReportToolStripMenuItem.Click
        Frm_Reports_Attendance_Log.Show()
    End Sub

    Private Sub B_Finger_Print_Click(sender As Object, e As EventArgs) Handles BP_Finger_Print.Click
        Frm_Operations_Attendance_Log.Show()
    End Sub

    Private Sub B_Production_Orders_Click_1(sender As Object, e As EventArgs) Handles B_Production_Orders.Click
        ' The production form is chosen by Default_Production_Module. "Module3" and "Module2" get
        ' their own forms, and any other value, including an empty one, opens
        ' Frm_Operations_Production_Order.
        If Default_Production_Module = "Module3" Then
            Frm_Operations_Production.Show()
        ElseIf Default_Production_Module = "Module2" Then
            Frm_Operations_Production_Module2.Show()
        Else
            Frm_Operations_Production_Order.Show()
        End If
    End Sub

    ''' <summary>
    ''' This handler is bound to B_Remodels and opens the remodel form.
    ''' </summary>
    Private Sub B_Instalments_Click_1(sender As Object, e As EventArgs) Handles B_Remodels.Click
        Frm_Operations_Remodel.Show()
    End Sub

    Private Sub B_Repair_Orders_Click_1(sender As Object, e As EventArgs) Handles B_Repair_Orders.Click
        Frm_Operations_Repair_Order.Show()
    End Sub

    Private Sub B_Gold_Purchase_Click_1(sender As Object, e As EventArgs) Handles B_Gold_Purchase.Click
        Frm_Operations_Buy_Gold.Show()
    End Sub

    Private Sub B_Expense_Click(sender As Object, e As EventArgs) Handles B_Expense.Click
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub B_Sales_Orders_Click(sender As Object, e As EventArgs) Handles B_Sales_Orders.Click
        ' A height of 45 marks a collapsed section. When P1 is at 45, it expands to 282 if
        ' Consignment is "1" and to 186 otherwise, and P2 to P4 collapse to 45. For example, with
        ' Consignment "0" and P1 at 45, P1 becomes 186. Any other P1 height collapses P1 to 45.
        If Consignment = "1" Then
            If P1.Height = 45 Then
                P1.Height = 282
                P2.Height = 45
                P3.Height = 45
                P4.Height = 45
            Else
                P1.Height = 45
            End If
        Else

            If P1.Height = 45 Then
                P1.Height = 186
                P2.Height = 45
                P3.Height = 45
                P4.Height = 45
            Else
                P1.Height = 45
            End If
        End If
    End Sub

    Private Sub B_LAYAWAY_MANAGEMENT_Click(sender As Object, e As EventArgs) Handles B_LAYAWAY_MANAGEMENT.Click
        Frm_Operations_Layaway_Management.Show()
    End Sub

    Private Sub SettingsGoldLaborToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsGoldLaborToolStripMenuItem.Click
        Frm_Setup_Sales_Simulation_Prices.Show()
    End Sub

    Private Sub StonesPricesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesPricesToolStripMenuItem.Click
        Frm_Setup_Sales_Simulation_Stone_Prices.Show()
    End Sub

    Private Sub B_Cash_Management_Click_1(sender As Object, e As EventArgs) Handles B_Cash_Management.Click
        ' This uses the same toggle as the sales orders button. P2 expands to 222 and the other
        ' three sections collapse to 45, or P2 collapses to 45 if it was not already at 45.
        If P2.Height = 45 Then
            P2.Height = 222
            P1.Height = 45
            P3.Height = 45
            P4.Height = 45
        Else
            P2.Height = 45
        End If
    End Sub

    Private Sub MI_Purchase_From_Supplier_Details_Click(sender As Object, e As EventArgs) Handles MI_Purchase_From_Supplier_Details.Click
        Frm_Operations_Purchase_From_Supplier_Detailed.Show()
    End Sub

    Private Sub MI_Reports_Supplier_Purchases_Detailed_Click(sender As Object, e As EventArgs) Handles MI_Reports_Supplier_Purchases_Detailed.Click
        Frm_Reports_Purchases_Supplier_Details.Show()
    End Sub

    Private Sub B_Client_Receipt_Voucher_Click(sender As Object, e As EventArgs) Handles B_Client_Receipt_Voucher.Click
        ' The lookup form is given the "Client Payment" receiver before Show, so it opens in that
        ' mode.
        Frm_LookUp.Receiver = "Client Payment"
        Frm_LookUp.Show()
    End Sub
#End Region

End Class
