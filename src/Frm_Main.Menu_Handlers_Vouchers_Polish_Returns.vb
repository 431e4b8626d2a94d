' Handles the main form's menu items, ribbon buttons and panels. Most handlers only show the
' default instance of another form, and several first set a receiver string on a shared lookup
' form, so one lookup screen can serve client, supplier, polish, return, setting and statement
' tasks. The data-sheet and barcode print handlers use Inventory_Type and Stock_ID to find the
' current item's barcode and warehouse. They then drive an inventory maintenance form as a user
' would: show it, fill its search fields, search, select and load the first row, print, and close
' it. Those handlers and the update-scheduling handler share the sql, cmd, adp and con variables,
' opening and closing con around each query. Other handlers fetch Rappaport records through
' Cls_Retrieve_Rappaport_API, toggle the P3 panel against P1, P2 and P4, and clear the login form
' before closing this one to switch user.
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports Microsoft.Reporting.WinForms
Imports System.Diagnostics

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form



#Region "Order"


    ''' <summary>
    ''' Prints the data sheet of the item named by Stock_ID by driving the production maintenance
    ''' form. It relies on Inventory_Type and Stock_ID already describing that item when the button
    ''' is clicked. It returns without any message when the type does not match, when no inventory
    ''' row is found, or when the user answers No.
    ''' </summary>
    Private Sub B_PRINT_DATA_SHEET_Click(sender As Object, e As EventArgs) Handles B_PRINT_DATA_SHEET.Click

        ' The data sheet is printed only for these two inventory types. For any other value of
        ' Inventory_Type the click does nothing.
        If Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then


            ' One Try covers both the query and the automation of the other form, so an exception
            ' thrown inside that form's handlers also ends up in the Catch below and is shown as a
            ' message.
            Try
                ' get the barcode from ID
                sql = "Select Barcode, Warehouse from Inventory where id=@id"
                ' The statement and adapter are kept in the shared cmd and adp variables, which
                ' are replaced on each click. The id goes in as a parameter, so Stock_ID is never
                ' part of the SQL text.
                cmd = New SqlClient.SqlCommand(sql, con)
                ' A Nothing Stock_ID is sent as an empty string. A parameter whose value is
                ' Nothing is not sent at all, and the query then fails for a missing parameter.
                cmd.Parameters.AddWithValue("@id", If(Stock_ID, ""))
                ' The adapter wraps the same cmd, so its SelectCommand already carries the @id
                ' parameter added above.
                adp = New SqlClient.SqlDataAdapter(cmd)
                ' A new table is made on each click, so rows from an earlier click cannot be read
                ' by mistake.
                Dim t As New DataTable

                ' The connection is opened explicitly, so Fill leaves it open afterwards. That is
                ' why Close follows here and is repeated in the Catch.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                ' The table's columns follow the SELECT list: column 0 is Barcode and column 1 is
                ' Warehouse, which is what the ItemArray(0) and ItemArray(1) reads below rely on.
                ' If more than one row shares the id, only the first is used.
                adp.Fill(t)
                ' The connection is closed before the confirmation box appears, so it is not held
                ' open while the dialog waits for the user.
                con.Close()
                ' When no inventory row matches, the click ends without any message.
                If t.Rows.Count < 1 Then


                Else

                    ' DefaultButton2 makes No the default answer, so pressing Enter does not start
                    ' a print.
                    If Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Data Sheet ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

                        ' The steps run in the order a user would follow on the production
                        ' maintenance form. Show creates its controls, the barcode and warehouse
                        ' fill the search fields, the search runs, the first grid row is selected
                        ' and loaded through the cell-click handler, and only then is it printed.
                        Frm_Operations_Inventory_Maintenance_Production.Show()
                        ' ItemArray returns Object, so .trim is a late-bound call that removes the
                        ' spaces around the stored text; for example 'AB12  ' becomes 'AB12'. A
                        ' NULL Barcode comes back as DBNull, which has no trim member, so the call
                        ' throws and the Catch shows the error.
                        Frm_Operations_Inventory_Maintenance_Production.T_S_Barcode.Text = t.Rows(0).ItemArray(0).trim
                        ' The warehouse fills the form's warehouse search box, so the search that
                        ' follows runs with both the barcode and the warehouse of this item.
                        Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = t.Rows(0).ItemArray(1).trim
                        ' Handlers are called directly with Nothing for sender and e, so each
                        ' called handler must work without reading its arguments.
                        Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)
                        ' This assumes the search found at least one row. If the grid is empty,
                        ' this line throws and the Catch below ends the click with the error message.
                        Frm_Operations_Inventory_Maintenance_Production.DG.Rows(0).Selected = True
                        ' Loading the row this way works only if DG_CellContentClick takes its row
                        ' from the grid's selection, because e is Nothing here and carries no row
                        ' index.
                        Frm_Operations_Inventory_Maintenance_Production.DG_CellContentClick(Nothing, Nothing)
                        ' The print runs on whatever row the cell-click handler just loaded into
                        ' the form, which is why it comes after the selection and load steps.
                        Frm_Operations_Inventory_Maintenance_Production.B_PRINT_ITEM_DETAILS_Click(Nothing, Nothing)
                        ' This is the form's default instance, the same one the Diamond menu item
                        ' opens. Closing it here also closes a copy the user already had open.
                        Frm_Operations_Inventory_Maintenance_Production.Close()
                    End If
                End If

            Catch ex As Exception
                ' Any error in the block closes the connection and shows the error message. A
                ' failure to close is ignored.
                Try
                    con.Close()
                Catch
                End Try
                Cls_Other_Functions.LocalizedMsgBox(ex.Message)

            End Try

        End If

    End Sub

#End Region

#Region "Client Payment Voucher"

    Private Sub B_Client_Payment_Voucher_Click(sender As Object, e As EventArgs) Handles B_Client_Payment_Voucher.Click
        ' Frm_LookUp is a shared default instance that serves many callers. Receiver tells it
        ' which caller it is serving, so each handler sets Receiver before calling Show.
        Frm_LookUp.Receiver = "Client PV"
        ' Calling Show on a lookup that is already open does not raise its Load event again. The
        ' instance keeps its current state, while its Receiver now holds the new value.
        Frm_LookUp.Show()
    End Sub

#End Region

#Region "Supplier Payment Voucher"

    ''' <summary>
    ''' Same flow as the client voucher, with the receiver set to the supplier payment value.
    ''' </summary>
    Private Sub B_Supplier_Payment_Voucher_Click(sender As Object, e As EventArgs) Handles B_Supplier_Payment_Voucher.Click
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Show()

    End Sub

#End Region

#Region "Expense Payment Voucher"

    ''' <summary>
    ''' The expense voucher button and the new ribbon item in the next region set the identical
    ''' receiver, so both open the lookup in the same mode.
    ''' </summary>
    Private Sub B_Expense_Payment_Voucher_Click(sender As Object, e As EventArgs) Handles B_Expense_Payment_Voucher.Click
        Frm_LookUp.Receiver = "Other Account Payment"
        Frm_LookUp.Show()
    End Sub

#End Region

#Region "Payment Voucher New Ribon"

    ''' <summary>
    ''' Same lookup form and same receiver string as the expense voucher button.
    ''' </summary>
    Private Sub ExpensePaymentNewPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentNewPVToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Account Payment"
        Frm_LookUp.Show()
    End Sub

#End Region

#Region "Settings Pending Orders"

    ''' <summary>
    ''' Opens the same setting-order form as the Setting Order menu item further down, so both
    ''' entries lead to one default instance.
    ''' </summary>
    Private Sub B_Settings_Click(sender As Object, e As EventArgs) Handles B_Settings.Click
        Frm_Operations_Setting_Order.Show()
    End Sub

    Private Sub B_Settings_Pending_Orders_Click_1(sender As Object, e As EventArgs)

    End Sub


#End Region

#Region "Daily Transactions"

    Private Sub B_Daily_Transactions_Click(sender As Object, e As EventArgs) Handles B_Daily_Transactions.Click
        Frm_Operations_Daily_Transaction.Show()
    End Sub

#End Region

#Region "Return Barcode Label"

    Private Sub PrintBarcodeReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintBarcodeReturnToolStripMenuItem.Click
        Frm_Operations_Create_Return_Barcode_Label.Show()
    End Sub

#End Region

#Region "Polish Orders"
    Private Sub PolishOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PolishOrdersToolStripMenuItem.Click
        ' Polish orders start from the general Frm_LookUp, while reprinting and returning polish
        ' orders go through the invoice lookup forms.
        Frm_LookUp.Receiver = "Polish Operation New"

        Frm_LookUp.Show()
    End Sub

    Private Sub RePrintPolishOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPolishOrderToolStripMenuItem.Click
        ' Frm_lookUp_Invoice serves both polish reprints and polish returns, told apart only by
        ' this receiver value. The casing of the field name does not matter, because Visual Basic
        ' names are case-insensitive.
        Frm_lookUp_Invoice.receiver = "Polish Print"
        Frm_lookUp_Invoice.Show()
    End Sub

#End Region

#Region "Returns"
    Private Sub OrderReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrderReturnToolStripMenuItem.Click
        ' Same invoice lookup as the reprint above, switched to the return task by a different
        ' receiver value.
        Frm_lookUp_Invoice.receiver = "Polish Return"
        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub RePrintReturnOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintReturnOrderToolStripMenuItem.Click
        ' Frm_Lookup_Invoice_Return is also used for sales return reprints with the value Sales
        ' Return, so this value keeps the polish reprint apart.
        Frm_Lookup_Invoice_Return.receiver = "Polish"
        Frm_Lookup_Invoice_Return.Show()
    End Sub

    Private Sub PolishReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PolishReportToolStripMenuItem.Click
        Frm_Reports_Polish_Orders_Details.Show()
    End Sub
#End Region

#Region "Install latest  update in next restart"

    ''' <summary>
    ''' Records in the License table that the latest version should install on the next restart,
    ''' together with who made the change and when. The user must confirm first; answering No leaves
    ''' the table untouched.
    ''' </summary>
    Private Sub InstallLatestVersionOnNextRestartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InstallLatestVersionOnNextRestartToolStripMenuItem.Click
        ' Confirming schedules the install for every counter, not only this one.
        If MessageBox.Show("Are you Sure you want to Schedule the Installation on all counters after Restart?", "Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            ' The UPDATE has no WHERE clause, so it sets Install_Update on every row of License at
            ' once.
            sql = " Update License Set Install_Update ='0', Modified_By =@Modified_By
                            , Last_Modified =@Last_Modified

                "
            cmd = New SqlClient.SqlCommand(sql, con)
            ' Modified_By is taken from the login form's user box as it reads at click time. After
            ' a switch of user, that box holds whatever the new user typed.
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text)
            ' CStr(Now) formats the time in the current culture, so the stored text depends on
            ' each machine's regional settings.
            cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
            ' con is opened outside the Try. If it is already open or cannot be reached, Open
            ' throws and the exception leaves this handler without the success message.
            con.Open()
            ' Finally closes the connection whether or not the UPDATE succeeds. A failed UPDATE
            ' still propagates out of the handler after the close, so the success message below is
            ' skipped.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            ' The affected row count is not checked, so this message appears even when License has
            ' no rows and nothing was changed.
            Cls_Other_Functions.LocalizedMsgBox("System will install the latest version on the next restart!")


        End If
    End Sub

#End Region

#Region "Return"

    Private Sub SalesReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesReturnToolStripMenuItem.Click
        ' The value RETURN is also used on Frm_LookUp_Setting further down. Each lookup form keeps
        ' its own receiver, so the shared text does not link the two.
        Frm_lookUp_Invoice.receiver = "RETURN"
        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub RePrintSalesReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintSalesReturnToolStripMenuItem.Click
        ' Shares the return lookup with polish reprints; the value Sales Return selects the sales
        ' side.
        Frm_Lookup_Invoice_Return.receiver = "Sales Return"
        Frm_Lookup_Invoice_Return.Show()
    End Sub

    Private Sub PolishReturnsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PolishReturnsToolStripMenuItem.Click
        Frm_Reports_Polish_Invoice_Returns.Show()
    End Sub
#End Region

    ''' <summary>
    ''' Prints the barcode label of the item named by Stock_ID by driving the maintenance form that
    ''' owns its inventory type. The three branches repeat the data-sheet flow. They differ only in
    ''' the source table, the target form, its search fields and the print handler called. Diamond
    ''' PO and Gold PO items are served both by this handler and by the data sheet button.
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click

        ' Each inventory type is routed to the maintenance form that owns it. Purchase Order goes
        ' to the gold form; Production, Diamond PO and Gold PO go to the production form; Stones
        ' goes to the gems form. Any other type does nothing.
        If Inventory_Type = "Purchase Order" Then

            ' As in the data sheet handler, one Try covers the lookup and the automation. An error
            ' in the gold form's handlers is shown here, and the connection is closed.
            Try
                ' get the barcode from ID
                sql = "Select Barcode, Warehouse from Inventory where id=@id"
                cmd = New SqlClient.SqlCommand(sql, con)
                ' A Nothing Stock_ID becomes an empty string for the same reason as in the data
                ' sheet handler, so the parameter is always sent.
                cmd.Parameters.AddWithValue("@id", If(Stock_ID, ""))
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim t As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                ' When no row matches, the click ends silently, with no message to the user.
                If t.Rows.Count < 1 Then


                Else

                    If Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

                        ' This is the same default instance that the Gold menu item opens, so any
                        ' barcode the user had typed in its search box is replaced by this one.
                        Frm_Operations_Inventory_Maintenance_Gold.Show()
                        Frm_Operations_Inventory_Maintenance_Gold.T_S_Barcode.Text = t.Rows(0).ItemArray(0).trim
                        Frm_Operations_Inventory_Maintenance_Gold.CB_Warehouse_Search.Text = t.Rows(0).ItemArray(1).trim
                        Frm_Operations_Inventory_Maintenance_Gold.B_Search_Click(Nothing, Nothing)
                        ' If the search returned no rows, Rows(0) throws and the Catch shows the
                        ' error. The gold form then stays open, because Close is never reached.
                        Frm_Operations_Inventory_Maintenance_Gold.DG.Rows(0).Selected = True
                        Frm_Operations_Inventory_Maintenance_Gold.DG_CellContentClick(Nothing, Nothing)
                        ' This calls the gold form's own B_Print_Barcode_Click, not this form's
                        ' handler of the same name, so the call does not recurse.
                        Frm_Operations_Inventory_Maintenance_Gold.B_Print_Barcode_Click(Nothing, Nothing)
                        ' Closing a form shown without ShowDialog disposes it, so the next
                        ' reference to Frm_Operations_Inventory_Maintenance_Gold creates a fresh
                        ' default instance.
                        Frm_Operations_Inventory_Maintenance_Gold.Close()
                    End If
                End If

            Catch ex As Exception
                Try
                    con.Close()
                Catch
                End Try
                Cls_Other_Functions.LocalizedMsgBox(ex.Message)

            End Try

        ElseIf Inventory_Type = "Production" Or Inventory_Type = "Diamond PO" Or Inventory_Type = "Gold PO" Then

            ' Diamond PO and Gold PO items print their barcode through the same production form
            ' that prints their data sheet.
            Try
                ' get the barcode from ID
                sql = "Select Barcode, Warehouse from Inventory where id=@id"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", If(Stock_ID, ""))
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim t As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                If t.Rows.Count < 1 Then


                Else

                    If Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

                        ' Same production form as the data sheet print, so a barcode print started
                        ' here also closes a production form the user had open.
                        Frm_Operations_Inventory_Maintenance_Production.Show()
                        Frm_Operations_Inventory_Maintenance_Production.T_S_Barcode.Text = t.Rows(0).ItemArray(0).trim
                        Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = t.Rows(0).ItemArray(1).trim
                        Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)
                        Frm_Operations_Inventory_Maintenance_Production.DG.Rows(0).Selected = True
                        Frm_Operations_Inventory_Maintenance_Production.DG_CellContentClick(Nothing, Nothing)
                        ' The production form's barcode print is used here. The data sheet handler
                        ' calls B_PRINT_ITEM_DETAILS_Click on the same form after the same steps.
                        Frm_Operations_Inventory_Maintenance_Production.B_Print_Barcode_Click(Nothing, Nothing)
                        Frm_Operations_Inventory_Maintenance_Production.Close()
                    End If
                End If

            Catch ex As Exception
                Try
                    con.Close()
                Catch
                End Try
                Cls_Other_Functions.LocalizedMsgBox(ex.Message)

            End Try


        ElseIf Inventory_Type = "Stones" Then
            Try
                ' get the barcode from ID
                sql = "Select Barcode, Warehouse from Stones_Inventory where id=@id"
                ' Stones are looked up in Stones_Inventory, not Inventory, so the same Stock_ID
                ' value names a row in a different table depending on Inventory_Type.
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", If(Stock_ID, ""))
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim t As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                If t.Rows.Count < 1 Then


                Else

                    If Cls_Other_Functions.LocalizedMsgBox("Do you want to print the Item Barcode ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm !") = MsgBoxResult.Yes Then

                        ' The gems form is driven through the same sequence of search, select,
                        ' load and print as the other two forms.
                        Frm_Operations_Inventory_Maintenance_Gems.Show()
                        ' On the gems form the barcode is searched through the reference-number
                        ' field, and the warehouse goes into CB_S_Warehouse.
                        Frm_Operations_Inventory_Maintenance_Gems.T_S_Ref_Number.Text = t.Rows(0).ItemArray(0).trim
                        Frm_Operations_Inventory_Maintenance_Gems.CB_S_Warehouse.Text = t.Rows(0).ItemArray(1).trim
                        Frm_Operations_Inventory_Maintenance_Gems.B_Search_Click(Nothing, Nothing)
                        ' An empty result throws here as well, and the Catch below closes the
                        ' connection and shows the message.
                        Frm_Operations_Inventory_Maintenance_Gems.DG.Rows(0).Selected = True
                        Frm_Operations_Inventory_Maintenance_Gems.DG_CellContentClick(Nothing, Nothing)
                        Frm_Operations_Inventory_Maintenance_Gems.B_Print_Barcode_Click(Nothing, Nothing)
                        Frm_Operations_Inventory_Maintenance_Gems.Close()
                    End If
                End If
            Catch ex As Exception
                Try
                    con.Close()
                Catch
                End Try
                Cls_Other_Functions.LocalizedMsgBox(ex.Message)

            End Try
        End If

    End Sub

#Region "Services"
    Private Sub RepairServicesSupplierMappingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RepairServicesSupplierMappingToolStripMenuItem1.Click
        Frm_Setup_Repairs_Services_Supplier_Mapping.Show()
    End Sub
    Private Sub ProductionServicesSupplierMappingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProductionServicesSupplierMappingToolStripMenuItem1.Click
        Frm_Setup_Production_Services_Supplier_Mapping.Show()
    End Sub

    Private Sub MenuHeadersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuHeadersToolStripMenuItem.Click
        Frm_Setup_Header_Repairs.Show()
    End Sub

    Private Sub MenuDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MenuDetailsToolStripMenuItem.Click
        Frm_Setup_Services_Repairs.Show()
    End Sub

    Private Sub ProductionDescriptionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProductionDescriptionToolStripMenuItem1.Click
        Frm_Setup_Production_Description.Show()
    End Sub

    Private Sub TypeOfServiceToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TypeOfServiceToolStripMenuItem1.Click
        Frm_Setup_Type_Service.Show()
    End Sub

    Private Sub ApplyDiscountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApplyDiscountToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Discount New"
        ' The lookup box is disabled before Show, so the discount lookup opens with its filter
        ' locked.
        Frm_LookUp.T_LookUp.Enabled = False
        ' Because this is the shared default instance, T_LookUp stays disabled until something
        ' enables it again or the form is closed and recreated. The other handlers here set only
        ' Receiver.
        Frm_LookUp.Show()

    End Sub
#End Region

#Region "Warehouses Settings Button"

    Private Sub WarehousesBranchesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Setup_Warehouses.Click
        Frm_Setup_Inventory_Warehouses.Show()
    End Sub

#End Region

#Region "Dashboard"

    ''' <summary>
    ''' The Dashboard menu item and the dashboard button below both show the same default instance.
    ''' </summary>
    Private Sub DashboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Dashboard.Click
        Frm_Dashboard.Show()
    End Sub

    Private Sub B_Dashboard_Click(sender As Object, e As EventArgs) Handles BP_Dashboard.Click
        Frm_Dashboard.Show()
    End Sub

#End Region

#Region "Attendance"

    Private Sub MI_Attendance_Click(sender As Object, e As EventArgs) Handles MI_Attendance.Click

    End Sub

#End Region

#Region "Revoke Special Order"

    Private Sub MI_Revoke_Special_Order_Click(sender As Object, e As EventArgs) Handles MI_Revoke_Special_Order.Click
        Frm_Operations_Return_Special_Maintenance_Order.Show()
    End Sub

#End Region

#Region "Warehouse Fund Statement"
    Private Sub MI_Warehouse_Fund_Statement_Click(sender As Object, e As EventArgs) Handles MI_Warehouse_Fund_Statement.Click
        Frm_Reports_Warehouses_Funds.Show()
    End Sub
    Private Sub ClientStatementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ClientStatementToolStripMenuItem1.Click
        ' The client statement is chosen through the general lookup, with its own receiver value.
        Frm_LookUp.Receiver = "Client Statement"

        Frm_LookUp.Show()
    End Sub

#End Region

#Region "Special Orders"

    ''' <summary>
    ''' Despite its name, this handles B_Special_Orders_Reports and opens the same report as
    ''' MI_Special_Order further down.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles B_Special_Orders_Reports.Click
        Frm_Reports_Special_Orders.Show()
    End Sub

#End Region

#Region "Import Stock"

    Private Sub ImportStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Import_Inventory.Click
        Frm_Import_Excel.Show()
    End Sub

#End Region

#Region "Transfer Between Warehouses - Items and Gems "

    Private Sub TransferBetweenWarehousesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferBetweenWarehousesToolStripMenuItem.Click
        Frm_Operations_Transfer_Between_Branches.Show()
    End Sub

#End Region

#Region "Clients Import"

    Private Sub ClientsImportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Import_CLients.Click
        Frm_Import_Clients_CSV.Show()
    End Sub

#End Region

#Region "Transfer To Supplier Between Items"

    Private Sub TransferToSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferToSupplierToolStripMenuItem.Click
        Frm_Operations_Transfer_Inventory_To_Supplier.Show()
    End Sub

#End Region

#Region "Warehouse Funds"

    Private Sub WarehouseFundsToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

#Region "Inventory Sanity Checking"

    ''' <summary>
    ''' The same sanity-checking form is also opened by InventorySanityCheckingToolStripMenuItem1 at
    ''' the end of the class.
    ''' </summary>
    Private Sub InventorySanityCheckingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventorySanityCheckingToolStripMenuItem.Click
        Frm_Operations_Inventory_Sanity_Checking.Show()
    End Sub

#End Region

#Region "Validate Selling Price"
    Private Sub T_Check_Selling_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Check_Selling_Price.TextChanged
        ' This runs on every keystroke in T_Check_Selling_Price, so each partial value is
        ' validated as it is typed.
        Validate_Selling_Price()
    End Sub


#End Region

#Region "Item Size - Item Description"

    Private Sub ItemSizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemSizeToolStripMenuItem.Click
        Frm_Setup_Settings_Item_Size.Show()
    End Sub

    Private Sub ItemShapeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemShapeToolStripMenuItem.Click
        Frm_Setup_Settings_Item_Shape.Show()
    End Sub

    Private Sub ItemDescriptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemDescriptionToolStripMenuItem.Click
        Frm_Setup_Settings_Item_Description.Show()
    End Sub

#End Region

#Region "Setting Order - Reprint"

    ''' <summary>
    ''' Same form as the B_Settings button in the Settings Pending Orders region.
    ''' </summary>
    Private Sub SettingOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingOrderToolStripMenuItem.Click
        Frm_Operations_Setting_Order.Show()
    End Sub

    Private Sub OrderReturnToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OrderReturnToolStripMenuItem1.Click
        ' Frm_LookUp_Setting serves both setting-order returns and reprints, told apart by RETURN
        ' here and PRINT below.
        Frm_LookUp_Setting.receiver = "RETURN"
        Frm_LookUp_Setting.Show()

    End Sub

    Private Sub ReprintOrderReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReprintOrderReturnToolStripMenuItem.Click
        ' Reprints of setting-order returns use their own lookup form with the PRINT value.
        Frm_Lookup_Setting_Invoice_Return.receiver = "PRINT"
        Frm_Lookup_Setting_Invoice_Return.Show()
    End Sub

    Private Sub ReprintSettingOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReprintSettingOrderToolStripMenuItem.Click
        Frm_LookUp_Setting.receiver = "PRINT"
        Frm_LookUp_Setting.Show()
    End Sub

#End Region

#Region "Cheques Report"

    Private Sub ChequesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChequesReportToolStripMenuItem.Click
        Frm_Reports_Cheques.Show()
    End Sub

#End Region

#Region "Employees"

    Private Sub EmployeesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmployeesToolStripMenuItem.Click
        Frm_Setup_Settings_Employees.Show()
    End Sub

#End Region

#Region "Wholesale"

    Private Sub B_WholeSale_Click(sender As Object, e As EventArgs) Handles B_WholeSale.Click
        ' This is an exact, case-sensitive match on the business name. Any difference in spelling
        ' or spacing opens WholeSale3 instead.
        If Business_Name = "Contoso Gems Boutique" Then
            ' When the name matches, the online integration form opens in place of the wholesale
            ' form. Every other business name gets WholeSale3.
            Frm_Operations_Torrinia_Online_Integration.Show()
        Else

            Frm_Operations_WholeSale3.Show()
        End If

    End Sub

    Private Sub MI_WholeSale_Transactions_Click(sender As Object, e As EventArgs) Handles MI_WholeSale_Transactions.Click
    End Sub

#End Region

#Region "Inventory Report - Sales Team"

    ''' <summary>
    ''' One handler serves two menu items, so the Tools entry and the Inventory entry open the same
    ''' report instance.
    ''' </summary>
    Private Sub InventoryReportForSalesTeamToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Tools_Inv_Report_Sales_Team.Click, MI_Inventory_Report_For_Sales_Team.Click
        Frm_Reports_Inventory_Report_Sales_Team.Show()
    End Sub

#End Region

#Region "Diamond - Gold Inventory Form"

    Private Sub DiamondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondToolStripMenuItem.Click
        ' Opens the production maintenance form, the same default instance that the print handlers
        ' above fill, drive and then close.
        Frm_Operations_Inventory_Maintenance_Production.Show()
    End Sub


    Private Sub GoldToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldToolStripMenuItem.Click
        ' Opens the same gold maintenance instance that the barcode print for Purchase Order items
        ' drives and closes.
        Frm_Operations_Inventory_Maintenance_Gold.Show()
    End Sub

#End Region

#Region "Bulk Price Update"

    Private Sub BulkPriceUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BulkPriceUpdateToolStripMenuItem.Click
        Frm_Operations_Bulk_Price_Update_By_Category.Show()
    End Sub

#End Region

#Region "Bulk SMS Report"

    Private Sub BulkSMSReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BulkSMSReportToolStripMenuItem.Click
        Frm_Reports_Bulk_SMS_Report.Show()
    End Sub
#End Region

#Region "Manufacturing"

    Private Sub B_Manufacturing_Click(sender As Object, e As EventArgs) Handles B_Manufacturing.Click
        Frm_Operations_Manufacturing.Show()
    End Sub

    Private Sub ItemDescriptionToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemDescriptionToolStripMenuItem1.Click
        Frm_Manufacturing_Setup.Show()
    End Sub

    Private Sub WorkersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WorkersToolStripMenuItem.Click
        Frm_Setup_Manufacturing_Workers.Show()
    End Sub

#End Region

#Region "Setup"

    Private Sub MI_Setup_Click(sender As Object, e As EventArgs) Handles MI_Setup.Click

    End Sub

#End Region

#Region "Print Name on Tag"

    Private Sub PrintNameOnTagToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintNameOnTagToolStripMenuItem.Click
        Frm_Operations_Barcode_Print.Show()
    End Sub

#End Region

#Region "Order Panel"

    Private Sub P_Order_Paint(sender As Object, e As PaintEventArgs) Handles P_Order.Paint

    End Sub



#End Region

#Region "Rappaport Orders"
    Private Sub RefreshRappaportRecordsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshRappaportRecordsToolStripMenuItem.Click
        Try
            ' Round shapes are fetched first, then pear shapes. A failure in either call, whatever
            ' its cause, shows the connection message, and the success message appears only when
            ' both calls return Success.
            Dim I_round_diamonds As String = Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("round")
            ' The pear request runs even when the round request did not return Success. Only an
            ' exception from the round call skips it.
            Dim I_pear_diamonds As String = Cls_Retrieve_Rappaport_API.Retrieve_Rappaport_API("pear")
            If I_round_diamonds = "Success" AndAlso I_pear_diamonds = "Success" Then
                Cls_Other_Functions.LocalizedMsgBox("Rappaport Records Retrieved Successfully")
            Else
                Cls_Other_Functions.LocalizedMsgBox("Something Went Wrong. Check your connection")
            End If
        Catch
            ' The bare Catch discards the exception, so every failure shows the same connection
            ' message with no detail.
            Cls_Other_Functions.LocalizedMsgBox("Something Went Wrong. Check your connection")
        End Try
    End Sub
#End Region


#Region "Transfer Gems Between Warehouse Branches"
    Private Sub TransferGemsBetweenWarehouseBranchesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inventory_TransferGemsBetweenWarehouseBranchesToolStripMenuItem.Click
        Frm_Operations_Transfer_Gems_Between_Branches.Show()
    End Sub
#End Region

#Region "Payment Reminders Menu in Organizer"

    Private Sub PaymentRemindersProcessingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Operations_PaymentReminders.Click
        Frm_Reports_Payment_Reminders.Show()
    End Sub

#End Region

#Region "Transfer Money Between Clients"
    Private Sub TransferMoneyBetweenClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferMoneyBetweenClientsToolStripMenuItem.Click
        Frm_Operations_Transfer_Money_Between_Clients.Show()
    End Sub
#End Region


#Region "Transfer Weight Between Gold Bulk Items"
    Private Sub TransferWeightBetweenBulkGoldItemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inventory_Transfers_TransferWeightBetweenBulkGoldItemsToolStripMenuItem.Click
        Frm_Operations_Transfer_Inventory_Gold_Bulk.Show()
    End Sub
#End Region

#Region "Payment Reminders"
    Private Sub L_Payment_Reminders_Click(sender As Object, e As EventArgs) Handles L_Payment_Reminders.Click

    End Sub
#End Region


#Region "InventoryCatalog"
    Private Sub InventoryCatalogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryCatalogToolStripMenuItem.Click
        Frm_Reports_Inventory_Catalog.Show()
    End Sub
#End Region


    ''' <summary>
    ''' Opens the same report as the B_Special_Orders_Reports button.
    ''' </summary>
    Private Sub MI_Special_Order_Click(sender As Object, e As EventArgs) Handles MI_Special_Order.Click
        Frm_Reports_Special_Orders.Show()
    End Sub


#Region "AdminStuff"
    Private Sub MI_Admin_Portal_Click(sender As Object, e As EventArgs) Handles MI_Admin_Portal.Click
        Frm_Admin_Tool_Control.Show()
    End Sub


#End Region

    ''' <summary>
    ''' Despite its name, this handles B_Main_Detailed_Search and opens the same catalog report as
    ''' the InventoryCatalog menu item.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles B_Main_Detailed_Search.Click
        Frm_Reports_Inventory_Catalog.Show()
    End Sub

#Region "Birthday Reminder"
    Private Sub L_Birthday_Click(sender As Object, e As EventArgs) Handles L_Birthday.Click

    End Sub


#End Region

#Region "Switch User Ribbon"
    Private Sub SwitchUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwitchUserToolStripMenuItem.Click
        ' The flag is set before Close, so it already reads 1 when this form's closing events run.
        Switch_User_Flag = 1
        ' The login fields are cleared so the next sign-in starts blank rather than reusing the
        ' current user's entries.
        Frm_Login.T_USER.Text = ""
        Frm_Login.t_password.Text = ""
        Frm_Login.T_Code.Text = ""
        Me.Close()
    End Sub
#End Region

#Region "Panel 1"
    Private Sub P1_Paint(sender As Object, e As PaintEventArgs) Handles P1.Paint

    End Sub


#End Region

#Region "Open Orders"
    Private Sub L_Open_Orders_Click(sender As Object, e As EventArgs) Handles L_Open_Orders.Click

    End Sub

#End Region

#Region "Pending SMS"
    Private Sub L_Pending_SMS_Click(sender As Object, e As EventArgs) Handles L_Pending_SMS.Click

    End Sub
#End Region

#Region "Other Operations Expand"
    ''' <summary>
    ''' Any P3 height other than exactly 45, such as one set in the designer, counts as open, so the
    ''' first click collapses it. For example, with P1 open and P3 at 45, one click leaves P3 at 262
    ''' and P1, P2 and P4 at 45. A second click sets P3 back to 45, leaving all four collapsed.
    ''' </summary>
    Private Sub B_Other_Operations_Click(sender As Object, e As EventArgs) Handles B_Other_Operations.Click
        ' The panels act as an accordion in which a height of exactly 45 means collapsed.
        ' Expanding P3 to 262 collapses P1, P2 and P4 so that only one panel stays open.
        If P3.Height = 45 Then
            P3.Height = 262
            P2.Height = 45
            P1.Height = 45
            P4.Height = 45
        Else
            ' Collapsing touches only P3, so the other panels stay at 45.
            P3.Height = 45
        End If
    End Sub
#End Region

#Region "Sales per client supplier"
    Private Sub SalesPerClientSupplierManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Operations_SalesPerClientSupplierManagementToolStripMenuItem.Click
        Frm_Reports_Sales_Client_Supplier.Show()
    End Sub
#End Region

#Region "ReprocessPendingSMS"
    Private Sub ReprocessPendingSMSToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ReprocessPendingSMSToolStripMenuItem2.Click
        Frm_Bulk_SMS_Reprocess_Pending.Show()
    End Sub
#End Region

#Region "Repairs"
    Private Sub RepairsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepairsToolStripMenuItem.Click
        Frm_Operations_Repair_Order.Show()
    End Sub
#End Region

#Region "Validation"
    Private Sub ValidationToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ValidationToolStripMenuItem1.Click
        CB_Exclude_Wrong_Items.Show()
    End Sub
#End Region


#Region "Validation Report"
    Private Sub RemainingItemsReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RemainingItemsReportToolStripMenuItem1.Click
        Frm_Operations_Inventory_Validation_Report.Show()
    End Sub
#End Region


#Region "Inventory Sanity Checking"

    ''' <summary>
    ''' Second entry point for the sanity-checking form opened by the earlier Inventory Sanity
    ''' Checking item. Both reach the same default instance.
    ''' </summary>
    Private Sub InventorySanityCheckingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles InventorySanityCheckingToolStripMenuItem1.Click
        Frm_Operations_Inventory_Sanity_Checking.Show()
    End Sub

#End Region

End Class
