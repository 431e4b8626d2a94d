' Partial class of the main form that holds its menu, toolbar and timer handlers. Most handlers
' open another form through its Visual Basic default instance, and some first set a mode property
' such as Receiver or Type on that instance so the value is already in place when the form is
' shown. A few handlers do real work. The next and previous buttons move the class-level RowCount
' over dsResult and re-run Check_Item_Selling_Price. Refresh, the cash button and the database
' backup read settings and query the database through the shared sql, cmd, adp and con fields,
' using the DG_Temp grid to stage results. The remaining handlers collapse and expand side panels
' and reload a gold price chart image.
Imports System.IO
Imports System.Math
Imports System.Array
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.Logging
Imports System.Security.Permissions
Imports System.ComponentModel.Design
Imports System.Net.Mail
Imports System.Net.NetworkInformation
Imports System.Data.OleDb

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    Private Sub PurchaseFromSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchaseFromSupplierToolStripMenuItem.Click
        ' Receiver is assigned before Show, so the default instance already carries the "NEW" mode
        ' when it is displayed.
        Frm_Operations_Purchase_From_Supplier.Receiver = "NEW"
        Frm_Operations_Purchase_From_Supplier.Show()
    End Sub
    Private Sub NewPaymentVoucherToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles NewPaymentVoucherToolStripMenuItem2.Click
        ' The same lookup form's default instance serves five menu and button handlers in this
        ' file, and they differ only in the Receiver string, so that string alone tells the lookup
        ' which flow it was opened for.
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Show()
    End Sub
    Private Sub TransferFromSupplierToSupplierToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TransferFromSupplierToSupplierToolStripMenuItem1.Click
        Frm_Operations_Move_Amount_Supplier_To_Supplier.Show()
    End Sub
    Private Sub ReprintPVToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ReprintPVToolStripMenuItem1.Click
        ' Type and receiver are both set before Show, and this pair is the only difference from
        ' the expense reprint handler further down, which passes "Expense" instead of "Supplier".
        Frm_Lookup_PV.Type = "Supplier"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub
    Private Sub MI_Tools_Inventory_Validation_Click(sender As Object, e As EventArgs) Handles MI_Tools_Inventory_Validation.Click
        CB_Exclude_Wrong_Items.Show()
    End Sub
    Private Sub RepairOrderSupplierTrackingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RepairOrderSupplierTrackingToolStripMenuItem1.Click
        Frm_Report_Repair_Order_Tracking.Show()
    End Sub
    Private Sub RepairOrderServicesDetailsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RepairOrderServicesDetailsToolStripMenuItem1.Click
        Frm_Reports_Repairs_Services_Details.Show()
    End Sub
    Private Sub Production0ServiceDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Production0ServiceDetailsToolStripMenuItem.Click
        Frm_Reports_Production_Service_Details.Show()
    End Sub
    Private Sub ProductionReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionReportToolStripMenuItem.Click
        ' Only the exact value "Module2" opens the second production report, and any other value,
        ' including an empty one, falls through to the shared maintenance and special orders
        ' report.
        If Default_Production_Module = "Module2" Then
            Frm_Reports_Production_Module2.Show()
        Else
            ' The production and repairs menu items share one report form and differ only in which
            ' radio button they check. Because the default instance is reused, checking the radio
            ' before Show also switches an already-open report to the chosen order type.
            Frm_Reports_Maintenance_Sepcial_Orders.RB_Special_Orders.Checked = True
            Frm_Reports_Maintenance_Sepcial_Orders.Show()
        End If
    End Sub
    Private Sub RepairsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepairsReportToolStripMenuItem.Click
        ' Selects repair orders on the same report that the production handler opens with special
        ' orders selected.
        Frm_Reports_Maintenance_Sepcial_Orders.RB_Repair_Orders.Checked = True
        Frm_Reports_Maintenance_Sepcial_Orders.Show()
    End Sub
    Private Sub RestoreDeletedInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreDeletedInventoryToolStripMenuItem.Click
        Frm_Operations_Restore_Deleted_Inventory.Show()
    End Sub
    Private Sub ImportSalesFromShopifyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Website_Import_Sales_From_Website.Click
        Frm_Shopfiy_Fetch_Orders.Show()
    End Sub
    Private Sub ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem.Click
        Frm_Shopify_Report_Sold_Items_Not_Inventory.Show()
    End Sub
    Private Sub GemsInventoryAuditLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GemsInventoryAuditLogToolStripMenuItem.Click
        Frm_Reports_Gems_Inventory_Audit_Log.Show()
    End Sub
    Private Sub InvoiceDisplayFieldsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InvoiceDisplayFieldsToolStripMenuItem.Click
        Frm_Setup_Invoice_Display.Show()
    End Sub
    Private Sub ShopifySalesViewerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShopifySalesViewerToolStripMenuItem.Click
        Frm_Shopify_Viewer.Show()
    End Sub
    Private Sub ClientCountryMappingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientCountryMappingToolStripMenuItem.Click
        Frm_Setup_Country_Mapping.Show()
    End Sub
    Private Sub NewQuotationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewQuotationToolStripMenuItem.Click
        ' The "New Order" receiver is set before Show so the quotation form is opened in new-order
        ' mode.
        Frm_Operations_Quotation_Order.Receiver = "New Order"
        Frm_Operations_Quotation_Order.Show()
    End Sub
    Private Sub QuotationOpenOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuotationOpenOrdersToolStripMenuItem.Click
        Frm_Lookup_Quotation_Orders.Show()
    End Sub
    Private Sub QuotationActionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuotationActionsToolStripMenuItem.Click
        ' Opens the quotation lookup without touching receiver, unlike the reprint handler below,
        ' which sets it to "Report" first.
        Frm_LookUp_Quotation.Show()
    End Sub
    Private Sub RePrintQuotationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintQuotationToolStripMenuItem.Click
        ' Sets the "Report" mode on the quotation lookup before showing it, so the lookup is used
        ' for reprinting.
        Frm_LookUp_Quotation.receiver = "Report"
        Frm_LookUp_Quotation.Show()
    End Sub
    Private Sub ProductionLossTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductionLossTypeToolStripMenuItem.Click
    End Sub
    Private Sub SetItemsMappingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetItemsMappingToolStripMenuItem.Click
        Frm_Shopify_Set_Items_Mapping.Show()
    End Sub
    Private Sub RestoreDeleteSalesOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreDeleteSalesOrdersToolStripMenuItem.Click
        Frm_Operations_Retrieve_Deleted_Orders.Show()
    End Sub
    Private Sub InventoryReceiptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Tools_Invent_Transfer.Click
        ' This menu item and the transfer reception item further down open the same transfer
        ' reception form.
        Frm_Operations_Transfer_Reception.Show()
    End Sub
    Private Sub ProfilesManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfilesManagementToolStripMenuItem.Click
        Frm_Setup_Profile_Access_Details.Show()
    End Sub
    Private Sub ExchangeRatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Tools_ExchangeRatesToolStripMenuItem.Click
        Frm_Setup_Exchange_Rates.Show()
    End Sub
    Private Sub HeaderOfServicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HeaderOfServicesToolStripMenuItem.Click
        Frm_Setup_Header.Show()
    End Sub
    Private Sub ServiceManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiceManagementToolStripMenuItem.Click
        Frm_Setup_Services.Show()
    End Sub
    Private Sub CategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CategoryToolStripMenuItem.Click
        Frm_Setup_Category.Show()
    End Sub
    Private Sub ColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ColorToolStripMenuItem.Click
        Frm_Setup_Color.Show()
    End Sub
    Private Sub OpenReturnOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenReturnOrderToolStripMenuItem.Click
        Frm_Lookup_Open_Return_Orders.Show()
    End Sub
    Private Sub NewReturnOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewReturnOrderToolStripMenuItem.Click
        ' The invoice lookup is put into "RETURN" mode, so a new return order begins by choosing
        ' an invoice.
        Frm_lookUp_Invoice.receiver = "RETURN"
        Frm_lookUp_Invoice.Show()
    End Sub
    Private Sub SizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SizeToolStripMenuItem.Click
        Frm_Setup_Size.Show()
    End Sub
    Private Sub DiamondsStonesPrefixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondsStonesPrefixToolStripMenuItem.Click
        Frm_Setup_Prefix.Show()
    End Sub
    Private Sub AppraisalValuationsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppraisalValuationsReportToolStripMenuItem.Click
        Frm_Reports_Appraisals.Show()
    End Sub
    Private Sub SalesSourceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesSourceToolStripMenuItem.Click
        Frm_Setup_Source.Show()
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles T_Description.TextChanged
    End Sub
    Private Sub AppraisalValuationRemarksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AppraisalValuationRemarksToolStripMenuItem.Click
        Frm_Setup_Appraisal_Remarks.Show()
    End Sub
    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click
    End Sub
    Private Sub Button5_Click_2(sender As Object, e As EventArgs) Handles BP_360.Click
        ' Opens the shared lookup in "Customer 360" mode from a toolbar button rather than a menu
        ' item.
        Frm_LookUp.Receiver = "Customer 360"
        Frm_LookUp.Show()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles BP_utton2.Click
        ' Moves to the next row of the class-level dsResult table. The last valid index is
        ' Rows.Count - 1, so with 5 rows and RowCount = 4 the check compares 5 > 4 and stops. With
        ' RowCount = 3 it compares 4 > 4, which is false, so the index moves to 4. On an empty
        ' table Rows.Count - 1 is -1, so the message is always shown.
        If RowCount + 1 > dsResult.Rows.Count - 1 Then
            Cls_Other_Functions.LocalizedMsgBox("No More Items Exist in Inventory")
            Exit Sub
        End If
        RowCount += 1
        ' Check_Item_Selling_Price runs only after RowCount has changed, so it is not called again
        ' when the user is already at the last row.
        Check_Item_Selling_Price()
    End Sub
    Private Sub MI_Appraisal_Click(sender As Object, e As EventArgs) Handles MI_Appraisal.Click
        Frm_Operations_Appraisal.Show()
    End Sub
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles BP_utton1.Click
        ' Moves back one row. At RowCount = 0 the test 0 - 1 < 0 is true, so the index never goes
        ' below the first row.
        If RowCount - 1 < 0 Then
            Cls_Other_Functions.LocalizedMsgBox("You are already Viewing the First Item in the Inventory")
            Exit Sub
        End If
        RowCount -= 1
        Check_Item_Selling_Price()
    End Sub
    Private Sub MI_Setup_Tax_Exchange_Rate_Click(sender As Object, e As EventArgs) Handles MI_SETUP_Tax_Exchange_Rate.Click
        Frm_Setup_VAT_Exchange_Rate.Show()
    End Sub
    Private Sub TransferReceptionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferReceptionToolStripMenuItem.Click
        Frm_Operations_Transfer_Reception.Show()
    End Sub
    Private Sub TransferBetweenWarehousesBranchesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inventory_Transfers_Transfer_Between_Warehouses.Click
        Frm_Operations_Transfer_Between_Branches.Show()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles BP_Object_Detection.Click
        Frm_Operations_Search_By_Image.Show()
    End Sub
    Private Sub ResetClientAccountBalanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetClientAccountBalanceToolStripMenuItem.Click
        Frm_Operations_Adjustment_Clients_Reset_Account_Balance.Show()
    End Sub
    Private Sub DatabaseBackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatabaseBackupToolStripMenuItem.Click
        ' Builds a folder name from day, month, year, hour, minute and second. Each part is
        ' written without zero padding, so day 5 and month 3 give "53" at the start of the name.
        Dim folder As String = CStr(Today.Day) & CStr(Today.Month) & CStr(Today.Year) & CStr(TimeOfDay.Hour) & CStr(TimeOfDay.Minute) & CStr(TimeOfDay.Second)
        ' The PC_Drive setting is joined directly to the folder name, so it needs its own trailing
        ' backslash for the folder to sit beneath it. The trailing "\" added here makes the backup
        ' location a directory path.
        Dim dbBackupPath As String = ConfigurationSettings.AppSettings("PC_Drive") & folder & "\"
        If Not IO.Directory.Exists(dbBackupPath) Then IO.Directory.CreateDirectory(dbBackupPath)

        ' sqlcmd connects to the local named instance held in Instance_Name, using Windows
        ' authentication (-E). It runs the single query given to -Q, a call to the
        ' sp_BackupDatabases procedure with the new folder as backup location and 'F' as backup
        ' type.
        Dim myCom As String = "sqlcmd -S .\" & Instance_Name & " -E -Q " & Chr(34) & "EXEC sp_BackupDatabases @backupLocation ='" & dbBackupPath & "', @backupType='F'" & Chr(34)
        ' Shell starts the command without waiting by default, so the handler returns while the
        ' backup still runs. The /k switch keeps the minimized console open after sqlcmd finishes,
        ' which leaves its output visible.
        Shell("cmd.exe /k" & myCom, AppWinStyle.MinimizedFocus)

    End Sub
    Private Sub StonesColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesColorToolStripMenuItem.Click
        Frm_Setup_Diamond_Color.Show()
    End Sub
    Private Sub StonesClarityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StonesClarityToolStripMenuItem.Click
        Frm_Setup_Diamond_Clarity.Show()
    End Sub
    Private Sub MI_HELP_Click(sender As Object, e As EventArgs) Handles MI_HELP.Click
    End Sub
    Private Sub ReprintReviewRdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReprintReviewRdersToolStripMenuItem.Click
        Frm_Reports_Wholesale_Transactions.Show()
    End Sub
    Private Sub ReportAllTransactionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportAllTransactionsToolStripMenuItem.Click
        Frm_Reports_Wholesale_Transcations_Details.Show()
    End Sub
    Private Sub TransferLogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferLogsToolStripMenuItem.Click
        Frm_Reports_Transfer_Logs.show()
    End Sub
    Private Sub EmailLoggingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmailLoggingToolStripMenuItem.Click
        Frm_Reports_Email_Logging.show()
    End Sub
    Private Sub MI_Setup_Inventory_Attributes_Stock_Type_Defaults_Click(sender As Object, e As EventArgs) Handles MI_Setup_Inventory_Attributes_Stock_Type_Defaults.Click
        Frm_Setup_Stock_Type_Defaults.Show()
    End Sub
    Private Sub T_S_REF_NUMBER_TextChanged_1(sender As Object, e As EventArgs) Handles T_S_REF_NUMBER.TextChanged
    End Sub
    Private Sub UncompletedSalesErrorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Reports_Reconciliation.Click
        Frm_Reports_Reconciliation_Report.Show()
    End Sub
    Private Sub OrderManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrderManagementToolStripMenuItem.Click
    End Sub
    Private Sub ReadyMadeGoldItemsPredefinedPricesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_New_Inv_Gold_Predefined_Price.Click
        Frm_Operations_PO_Diamond_Item.Receiver = "Gold"
        Frm_Operations_PO_Diamond_Item.Show()
    End Sub
    Private Sub GoldItemsPredefinedPricesMaintenanceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Inv_Maintenance_Gold_Predefined_Price.Click
        Frm_Operations_Inventory_Maintenance_Production.Receiver = "Gold"
        Frm_Operations_Inventory_Maintenance_Production.Show()
    End Sub
    Private Sub QuoteLine1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuoteLine1ToolStripMenuItem.Click
        Frm_Setup_Quote_Management.Show()
    End Sub
    Private Sub QuoteLine2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QuoteLine2ToolStripMenuItem.Click
        Frm_Setup_Quote_Management2.Show()
    End Sub
    Private Sub DownloadLatestVersionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadLatestVersionToolStripMenuItem.Click
        ' Nothing happens unless the user confirms. An empty Application_Update_Location is
        ' reported before any process is started.
        If MessageBox.Show("Are you Sure you want to Perform the Installation Now?", "Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            If Application_Update_Location = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Option Not Configured, Contact Support")
                Exit Sub
            Else
                ' The stop warning is shown only when the update location started; otherwise the user is
                ' told as for a missing location.
                Try
                    Diagnostics.Process.Start(Application_Update_Location)
                Catch
                    Cls_Other_Functions.LocalizedMsgBox("Option Not Configured, Contact Support")
                    Exit Sub
                End Try
                ' Reached only after Process.Start returned without throwing. The message warns
                ' that the application will stop for the update, but this handler does not close
                ' anything itself.
                Cls_Other_Functions.LocalizedMsgBox("System will stop in while to perform the update !")
            End If
        End If
    End Sub
    Private Sub PrintNoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintNoteToolStripMenuItem.Click
        Frm_Operations_Print_Note.Show()
    End Sub
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles BP_Refresh.Click
        ' Reloads the order counters and both configuration sets before the printer query, so the
        ' refresh picks up current settings.
        Load_Orders_Counter()
        ' Counter is re-read from the application configuration on each refresh, so a changed
        ' value takes effect here and is used as the query parameter below.
        Counter = ConfigurationSettings.AppSettings.Get("Counter")
        Load_VELTENIX_Config()
        Load_VELTENIX_App_Config()

        sql = " select orders_1,orders_2,Cashier,Barcode_Printer,COM_PORT,Camera 
        FROM Setup_Printers where counter=@Counter "
        cmd = New SqlCommand(sql, con)
        ' If Counter is Nothing, an empty string is passed instead, so the query runs and simply
        ' matches counters with an empty name.
        cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
        adp = New SqlDataAdapter(cmd)
        ' This local dsResult hides the class-level table of the same name, so refreshing printers
        ' does not disturb the rows used by the next and previous item buttons.
        Dim dsResult As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsResult)
        Finally
            con.Close()
        End Try
        ' The result is staged in DG_Temp, and its cells are read by column index in the order of
        ' the select list: orders_1, orders_2, Cashier, Barcode_Printer, COM_PORT, Camera.
        DG_Temp.DataSource = dsResult
        Try
            ' DataGridView.Item takes the column index first and the row index second, so every
            ' read here comes from the first row.
            Printer_Orders_1 = DG_Temp.Item(0, 0).Value.ToString
            Printer_Orders_2 = DG_Temp.Item(1, 0).Value.ToString
            Printer_Cashier = DG_Temp.Item(2, 0).Value.ToString
            Barcode_Printer = DG_Temp.Item(3, 0).Value.ToString
            Com_Port = DG_Temp.Item(4, 0).Value.ToString
            Default_Camera = DG_Temp.Item(5, 0).Value.ToString
        Catch
        End Try
        ' The scale connectivity check runs whether or not a printer row was found, after Com_Port
        ' has had its chance to be updated.
        Check_Scale_Connectivity()

    End Sub
    Private Sub EmployeesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles EmployeesToolStripMenuItem1.Click
        Frm_Setup_Settings_Employees.Show()
    End Sub
    Private Sub InventoryTrendToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryTrendToolStripMenuItem.Click
        Frm_Reports_Inventory_Trend.Show()
    End Sub
    Private Sub SupplierStatementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SupplierStatementToolStripMenuItem1.Click
        Frm_LookUp.Receiver = "Supplier Statement"
        Frm_LookUp.Show()
    End Sub
    Private Sub SupplierPurchasesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierPurchasesToolStripMenuItem.Click
        Frm_Reports_Supplier_Purchases.Show()
    End Sub
    Private Sub WarehouseFundStatementABCAshrafiehToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WarehouseFundStatementABCAshrafiehToolStripMenuItem.Click
        Frm_Reports_Warehouses_Funds.Show()
    End Sub
    Private Sub InventoryReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InventoryReportToolStripMenuItem.Click
        Frm_Reports_Inventory_New.Show()
    End Sub
    Private Sub GoldPurchaseFromClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldPurchaseFromClientsToolStripMenuItem.Click
        Frm_Reports_Buy_Gold_Diamond_Report.Show()
    End Sub
    Private Sub InventoryAuditLogToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles InventoryAuditLogToolStripMenuItem1.Click
        Frm_Reports_Inventory_Audit_Log.Show()
    End Sub
    Private Sub BarcodeLayoutControlToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BarcodeLayoutControlToolStripMenuItem.Click
        Frm_Setup_Barcode_Layout.Show()
    End Sub
    Private Sub CollectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CollectionToolStripMenuItem.Click
        Frm_Setup_Collection.Show()
    End Sub
    Private Sub ManufacturingOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ManufacturingOrdersToolStripMenuItem.Click
        Frm_Operations_Manufacturing.Show()
    End Sub
    Private Sub ImportExternalDataPricesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_HELP_BULK_PRICE_UPDATE.Click
        Frm_Import_External_Data_Prices.Show()
    End Sub
    Private Sub ViewRappaportLiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewRappaportLiveToolStripMenuItem.Click
        Frm_Reports_Rappaport_Display.Show()
    End Sub
    Private Sub OnlineStatusMapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OnlineStatusMapToolStripMenuItem.Click
        Frm_Setup_Online_Status_Names.Show()
    End Sub
    Private Sub CashReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CashReportToolStripMenuItem.Click
        Frm_Reports_Detailed_Cash_Report.Show()
    End Sub
    Private Sub RepairOrderServicesDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Frm_Reports_Repairs_Services_Details.Show()
    End Sub
    Private Sub NewExpensesEntryToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles NewExpensesEntryToolStripMenuItem1.Click
        ' Type and Receiver are both set before Show, so the expense form opens as a new expense
        ' entry.
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub
    Private Sub ExpensePaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentVoucherToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Other Account Payment"
        Frm_LookUp.Show()
    End Sub
    Private Sub RePrintPVToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles RePrintPVToolStripMenuItem2.Click
        ' Same lookup and "PRINT" mode as the supplier reprint, and Type "Expense" is the only
        ' difference.
        Frm_Lookup_PV.Type = "Expense"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub
    Private Sub PayrollToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Operations_Payroll.Click
        Frm_Operations_Payroll_Module.Show()
    End Sub
    Private Sub PayrollTransactionTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Setup_Payroll_Type.Click
        Frm_Setup_Payroll_Type.Show()
    End Sub
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles B_Factory_Operations.Click
        ' Factory operations panel toggle. Heights 45 and 214 act as the collapsed and expanded
        ' states. Expanding P4 collapses P1, P2 and P3 to 45, so only this panel is open.
        ' Collapsing P4 leaves the other panels as they are.
        If P4.Height = 45 Then
            P4.Height = 214
            P2.Height = 45
            P1.Height = 45
            P3.Height = 45
        Else
            P4.Height = 45
        End If
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles B_Check_Status.Click
        ' P5 switches between 45 and 722. Unlike P4, expanding it does not collapse the other
        ' panels.
        If P5.Height = 45 Then
            P5.Height = 722
        Else
            P5.Height = 45
        End If
    End Sub
    Private Sub B_Cash_Click(sender As Object, e As EventArgs) Handles B_Cash.Click
        ' Refuses to continue while a client receipt voucher is already open, because the code
        ' below writes into that form's default instance and would overwrite whatever the user had
        ' entered.
        If Application.OpenForms.OfType(Of Frm_Accounts_Client_Receipt_Voucher).Any Then
            Cls_Other_Functions.LocalizedMsgBox("Please Close the Client Receipt Voucher first", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        sql = "Select Account_Balance from clients where id =@Client_ID"
        cmd = New SqlCommand(sql, con)
        ' A Nothing Client_ID is sent as an empty string, so the query still runs.
        cmd.Parameters.AddWithValue("@Client_ID", If(Client_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dsResult As New DataTable
        Dim Account_Balance As String
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsResult)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dsResult
        ' The balance is taken from the first cell of the staged grid. This is the only value read
        ' from the query.
        Account_Balance = DG_Temp.Item(0, 0).Value.ToString
        Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = Client_ID
        Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = Client_Name
        ' The same balance goes into both Balance_Before and the displayed account field, so the
        ' voucher starts with the stored balance as its before-payment value.
        Frm_Accounts_Client_Receipt_Voucher.Balance_Before = Account_Balance
        Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Account_Balance
        ' The amount typed in T_Cash and the order notes are carried into the voucher, which is
        ' put in "NEW" mode before it is shown.
        Frm_Accounts_Client_Receipt_Voucher.T_AMOUNT_usd.Text = T_Cash.Text
        Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
        Frm_Accounts_Client_Receipt_Voucher.T_Remarks.Text = T_O_D_Notes.Text
        Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
        Frm_Accounts_Client_Receipt_Voucher.Show()
        ' T_Cash is cleared only after its text has been copied into the voucher, so the amount is
        ' moved rather than lost.
        T_Cash.Clear()
    End Sub
    Private Sub CreditCardsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreditCardsReportToolStripMenuItem.Click
        Frm_Reports_Credit_Card_Report.Show()
    End Sub
    Private Sub AdjustmentRCPVGoldPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentRCPVGoldPurchaseToolStripMenuItem.Click
        Frm_Operations_Adjustment_RV_PV.Show()
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Kitco_Timer.Tick
        '===GOLD
        If Main_Currency_Label = "EUR" Then
            ' Assigning ImageLocation makes the PictureBox load the image from that address.
            ' Because each tick assigns it again, the chart is refreshed at the timer's interval.
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_" & "euoz" & "_2.gif"
        ElseIf Main_Currency_Label = "AUD" Then
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_" & "auoz" & "_2.gif"
        ElseIf Main_Currency_Label = "GBP" Then
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_" & "bpoz" & "_2.gif"
        Else
            PB_Kitco_Gold.ImageLocation = "http://www.kitconet.com/charts/metals/gold/t24_au_en_" & "usoz" & "_2.gif"
        End If
    End Sub
    Private Sub NewAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewAccountToolStripMenuItem.Click
        ' Prepares the shared account form for creating a new record. The supplier ID label is
        ' hidden, Update and Delete are disabled, and Save is enabled, so only saving is possible.
        Frm_Accounts_Other_New.Text = "Accounts -> Other Accounts -> New"
        Frm_Accounts_Other_New.L_Supplier_ID.Visible = False
        Frm_Accounts_Other_New.B_Update.Enabled = False
        Frm_Accounts_Other_New.B_Delete.Enabled = False
        Frm_Accounts_Other_New.B_Save.Enabled = True
        Frm_Accounts_Other_New.Show()
    End Sub
    Private Sub UpdateAccountInfromationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateAccountInfromationToolStripMenuItem.Click
        ' Opens the shared lookup in "Other Accounts Profile" mode, which is how an existing
        ' account is chosen for updating.
        Frm_LookUp.Receiver = "Other Accounts Profile"
        Frm_LookUp.Show()
    End Sub
End Class
