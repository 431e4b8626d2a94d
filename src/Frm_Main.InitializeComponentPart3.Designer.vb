Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.MI_Website_Import_Sales_From_Website.Size = New System.Drawing.Size(599, 30)
        Me.MI_Website_Import_Sales_From_Website.Text = "Import Sales From Website"
        '
        'ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem
        '
        Me.ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem.Name = "ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem"
        Me.ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem.Size = New System.Drawing.Size(599, 30)
        Me.ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem.Text = "Manage Sold Items On Website and Not  In Inventory"
        '
        'ShopifySalesViewerToolStripMenuItem
        '
        Me.ShopifySalesViewerToolStripMenuItem.Name = "ShopifySalesViewerToolStripMenuItem"
        Me.ShopifySalesViewerToolStripMenuItem.Size = New System.Drawing.Size(599, 30)
        Me.ShopifySalesViewerToolStripMenuItem.Text = "Website Sales Viewer"
        '
        'WebsiteProductListingToolStripMenuItem
        '
        Me.WebsiteProductListingToolStripMenuItem.Name = "WebsiteProductListingToolStripMenuItem"
        Me.WebsiteProductListingToolStripMenuItem.Size = New System.Drawing.Size(599, 30)
        Me.WebsiteProductListingToolStripMenuItem.Text = "Website Product Listing"
        '
        'EmployeeWorkLoggingToolStripMenuItem
        '
        Me.EmployeeWorkLoggingToolStripMenuItem.Name = "EmployeeWorkLoggingToolStripMenuItem"
        Me.EmployeeWorkLoggingToolStripMenuItem.Size = New System.Drawing.Size(481, 30)
        Me.EmployeeWorkLoggingToolStripMenuItem.Text = "Employee Work Logging"
        '
        'MI_Special_Access
        '
        Me.MI_Special_Access.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InventoryValidationToolStripMenuItem, Me.ExpensesToolStripMenuItem1, Me.SuppliersToolStripMenuItem3, Me.RepairsToolStripMenuItem, Me.MI_Special_Access_Reports})
        Me.MI_Special_Access.Image = CType(resources.GetObject("MI_Special_Access.Image"), System.Drawing.Image)
        Me.MI_Special_Access.Name = "MI_Special_Access"
        Me.MI_Special_Access.Size = New System.Drawing.Size(193, 30)
        Me.MI_Special_Access.Text = "Special Access"
        '
        'InventoryValidationToolStripMenuItem
        '
        Me.InventoryValidationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InventoryValidationResetToolStripMenuItem1, Me.ValidationToolStripMenuItem1, Me.RemainingItemsReportToolStripMenuItem1, Me.InventorySanityCheckingToolStripMenuItem1})
        Me.InventoryValidationToolStripMenuItem.Name = "InventoryValidationToolStripMenuItem"
        Me.InventoryValidationToolStripMenuItem.Size = New System.Drawing.Size(275, 30)
        Me.InventoryValidationToolStripMenuItem.Text = "Inventory Validation"
        '
        'InventoryValidationResetToolStripMenuItem1
        '
        Me.InventoryValidationResetToolStripMenuItem1.Name = "InventoryValidationResetToolStripMenuItem1"
        Me.InventoryValidationResetToolStripMenuItem1.Size = New System.Drawing.Size(338, 30)
        Me.InventoryValidationResetToolStripMenuItem1.Text = "Inventory Validation Reset"
        '
        'ValidationToolStripMenuItem1
        '
        Me.ValidationToolStripMenuItem1.Name = "ValidationToolStripMenuItem1"
        Me.ValidationToolStripMenuItem1.Size = New System.Drawing.Size(338, 30)
        Me.ValidationToolStripMenuItem1.Text = "Validation"
        '
        'RemainingItemsReportToolStripMenuItem1
        '
        Me.RemainingItemsReportToolStripMenuItem1.Name = "RemainingItemsReportToolStripMenuItem1"
        Me.RemainingItemsReportToolStripMenuItem1.Size = New System.Drawing.Size(338, 30)
        Me.RemainingItemsReportToolStripMenuItem1.Text = "Remaining Items report"
        '
        'InventorySanityCheckingToolStripMenuItem1
        '
        Me.InventorySanityCheckingToolStripMenuItem1.Name = "InventorySanityCheckingToolStripMenuItem1"
        Me.InventorySanityCheckingToolStripMenuItem1.Size = New System.Drawing.Size(338, 30)
        Me.InventorySanityCheckingToolStripMenuItem1.Text = "Inventory Sanity Checking"
        '
        'ExpensesToolStripMenuItem1
        '
        Me.ExpensesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewExpensesEntryToolStripMenuItem1, Me.ExpensePaymentVoucherToolStripMenuItem, Me.RePrintPVToolStripMenuItem2})
        Me.ExpensesToolStripMenuItem1.Name = "ExpensesToolStripMenuItem1"
        Me.ExpensesToolStripMenuItem1.Size = New System.Drawing.Size(275, 30)
        Me.ExpensesToolStripMenuItem1.Text = "Expenses"
        '
        'NewExpensesEntryToolStripMenuItem1
        '
        Me.NewExpensesEntryToolStripMenuItem1.Name = "NewExpensesEntryToolStripMenuItem1"
        Me.NewExpensesEntryToolStripMenuItem1.Size = New System.Drawing.Size(349, 30)
        Me.NewExpensesEntryToolStripMenuItem1.Text = "New Expenses Entry"
        '
        'ExpensePaymentVoucherToolStripMenuItem
        '
        Me.ExpensePaymentVoucherToolStripMenuItem.Name = "ExpensePaymentVoucherToolStripMenuItem"
        Me.ExpensePaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(349, 30)
        Me.ExpensePaymentVoucherToolStripMenuItem.Text = "Expense Payment Voucher"
        '
        'RePrintPVToolStripMenuItem2
        '
        Me.RePrintPVToolStripMenuItem2.Name = "RePrintPVToolStripMenuItem2"
        Me.RePrintPVToolStripMenuItem2.Size = New System.Drawing.Size(349, 30)
        Me.RePrintPVToolStripMenuItem2.Text = "Re-Print PV"
        '
        'SuppliersToolStripMenuItem3
        '
        Me.SuppliersToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseFromSupplierToolStripMenuItem, Me.NewPaymentVoucherToolStripMenuItem2, Me.TransferFromSupplierToSupplierToolStripMenuItem1, Me.ReprintPVToolStripMenuItem1})
        Me.SuppliersToolStripMenuItem3.Name = "SuppliersToolStripMenuItem3"
        Me.SuppliersToolStripMenuItem3.Size = New System.Drawing.Size(275, 30)
        Me.SuppliersToolStripMenuItem3.Text = "Suppliers"
        '
        'PurchaseFromSupplierToolStripMenuItem
        '
        Me.PurchaseFromSupplierToolStripMenuItem.Name = "PurchaseFromSupplierToolStripMenuItem"
        Me.PurchaseFromSupplierToolStripMenuItem.Size = New System.Drawing.Size(416, 30)
        Me.PurchaseFromSupplierToolStripMenuItem.Text = "Purchase From Supplier"
        '
        'NewPaymentVoucherToolStripMenuItem2
        '
        Me.NewPaymentVoucherToolStripMenuItem2.Name = "NewPaymentVoucherToolStripMenuItem2"
        Me.NewPaymentVoucherToolStripMenuItem2.Size = New System.Drawing.Size(416, 30)
        Me.NewPaymentVoucherToolStripMenuItem2.Text = "New Payment Voucher"
        '
        'TransferFromSupplierToSupplierToolStripMenuItem1
        '
        Me.TransferFromSupplierToSupplierToolStripMenuItem1.Name = "TransferFromSupplierToSupplierToolStripMenuItem1"
        Me.TransferFromSupplierToSupplierToolStripMenuItem1.Size = New System.Drawing.Size(416, 30)
        Me.TransferFromSupplierToSupplierToolStripMenuItem1.Text = "Transfer From Supplier to Supplier"
        '
        'ReprintPVToolStripMenuItem1
        '
        Me.ReprintPVToolStripMenuItem1.Name = "ReprintPVToolStripMenuItem1"
        Me.ReprintPVToolStripMenuItem1.Size = New System.Drawing.Size(416, 30)
        Me.ReprintPVToolStripMenuItem1.Text = "Reprint PV"
        '
        'RepairsToolStripMenuItem
        '
        Me.RepairsToolStripMenuItem.Name = "RepairsToolStripMenuItem"
        Me.RepairsToolStripMenuItem.Size = New System.Drawing.Size(275, 30)
        Me.RepairsToolStripMenuItem.Text = "Repairs"
        '
        'MI_Special_Access_Reports
        '
        Me.MI_Special_Access_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupplierStatementToolStripMenuItem1, Me.SupplierPurchasesToolStripMenuItem, Me.GoldPurchaseFromClientsToolStripMenuItem, Me.WarehouseFundStatementABCAshrafiehToolStripMenuItem, Me.InventoryReportToolStripMenuItem, Me.InventoryAuditLogToolStripMenuItem1})
        Me.MI_Special_Access_Reports.Name = "MI_Special_Access_Reports"
        Me.MI_Special_Access_Reports.Size = New System.Drawing.Size(275, 30)
        Me.MI_Special_Access_Reports.Text = "Reports"
        Me.MI_Special_Access_Reports.Visible = False
        '
        'SupplierStatementToolStripMenuItem1
        '
        Me.SupplierStatementToolStripMenuItem1.Name = "SupplierStatementToolStripMenuItem1"
        Me.SupplierStatementToolStripMenuItem1.Size = New System.Drawing.Size(358, 30)
        Me.SupplierStatementToolStripMenuItem1.Text = "Supplier Statement"
        '
        'SupplierPurchasesToolStripMenuItem
        '
        Me.SupplierPurchasesToolStripMenuItem.Name = "SupplierPurchasesToolStripMenuItem"
        Me.SupplierPurchasesToolStripMenuItem.Size = New System.Drawing.Size(358, 30)
        Me.SupplierPurchasesToolStripMenuItem.Text = "Supplier Purchases"
        '
        'GoldPurchaseFromClientsToolStripMenuItem
        '
        Me.GoldPurchaseFromClientsToolStripMenuItem.Name = "GoldPurchaseFromClientsToolStripMenuItem"
        Me.GoldPurchaseFromClientsToolStripMenuItem.Size = New System.Drawing.Size(358, 30)
        Me.GoldPurchaseFromClientsToolStripMenuItem.Text = "Gold Purchase From Clients"
        '
        'WarehouseFundStatementABCAshrafiehToolStripMenuItem
        '
        Me.WarehouseFundStatementABCAshrafiehToolStripMenuItem.Name = "WarehouseFundStatementABCAshrafiehToolStripMenuItem"
        Me.WarehouseFundStatementABCAshrafiehToolStripMenuItem.Size = New System.Drawing.Size(358, 30)
        Me.WarehouseFundStatementABCAshrafiehToolStripMenuItem.Text = "Warehouse Fund Statement"
        '
        'InventoryReportToolStripMenuItem
        '
        Me.InventoryReportToolStripMenuItem.Name = "InventoryReportToolStripMenuItem"
        Me.InventoryReportToolStripMenuItem.Size = New System.Drawing.Size(358, 30)
        Me.InventoryReportToolStripMenuItem.Text = "Inventory Report"
        '
        'InventoryAuditLogToolStripMenuItem1
        '
        Me.InventoryAuditLogToolStripMenuItem1.Name = "InventoryAuditLogToolStripMenuItem1"
        Me.InventoryAuditLogToolStripMenuItem1.Size = New System.Drawing.Size(358, 30)
        Me.InventoryAuditLogToolStripMenuItem1.Text = "Inventory Audit Log"
        '
        'MI_Reports
        '
        Me.MI_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ClientsToolStripMenuItem2, Me.SuppliersToolStripMenuItem1, Me.ExpenseAccountsToolStripMenuItem, Me.ToolStripSeparator28, Me.MI_Reports_Bank_Account_History, Me.FundsManagementLogToolStripMenuItem, Me.CashReportToolStripMenuItem, Me.MI_Warehouse_Fund_Statement, Me.AdjustmentsToolStripMenuItem, Me.ToolStripSeparator15, Me.ExpensesToolStripMenuItem, Me.MI_Reports_Supplier_Purchases_Detailed, Me.ExpenseReportToolStripMenuItem, Me.ToolStripSeparator18, Me.StockReportToolStripMenuItem, Me.MI_Reports_Management_Reports, Me.ToolStripSeparator17, Me.MI_Dashboard, Me.MI_WholeSale_Transactions, Me.ViewRappaportLiveToolStripMenuItem})
        Me.MI_Reports.Image = CType(resources.GetObject("MI_Reports.Image"), System.Drawing.Image)
        Me.MI_Reports.Name = "MI_Reports"
        Me.MI_Reports.Size = New System.Drawing.Size(120, 30)
        Me.MI_Reports.Text = "Reports"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(375, 6)
        '
        'ClientsToolStripMenuItem2
        '
        Me.ClientsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfClientsToolStripMenuItem, Me.ClientStatementToolStripMenuItem, Me.ClientDetailsToolStripMenuItem, Me.AllClientsStatementToolStripMenuItem, Me.ClientsAnniversariesToolStripMenuItem})
        Me.ClientsToolStripMenuItem2.Name = "ClientsToolStripMenuItem2"
        Me.ClientsToolStripMenuItem2.Size = New System.Drawing.Size(378, 30)
        Me.ClientsToolStripMenuItem2.Text = "Clients"
        '
        'ListOfClientsToolStripMenuItem
        '
        Me.ListOfClientsToolStripMenuItem.Name = "ListOfClientsToolStripMenuItem"
        Me.ListOfClientsToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ListOfClientsToolStripMenuItem.Text = "List Of Clients"
        '
        'ClientStatementToolStripMenuItem
        '
        Me.ClientStatementToolStripMenuItem.Name = "ClientStatementToolStripMenuItem"
        Me.ClientStatementToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ClientStatementToolStripMenuItem.Text = "Client Statement"
        '
        'ClientDetailsToolStripMenuItem
        '
        Me.ClientDetailsToolStripMenuItem.Name = "ClientDetailsToolStripMenuItem"
        Me.ClientDetailsToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ClientDetailsToolStripMenuItem.Text = "Client Details"
        '
        'AllClientsStatementToolStripMenuItem
        '
        Me.AllClientsStatementToolStripMenuItem.Name = "AllClientsStatementToolStripMenuItem"
        Me.AllClientsStatementToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.AllClientsStatementToolStripMenuItem.Text = "All Clients Statement"
        '
        'ClientsAnniversariesToolStripMenuItem
        '
        Me.ClientsAnniversariesToolStripMenuItem.Name = "ClientsAnniversariesToolStripMenuItem"
        Me.ClientsAnniversariesToolStripMenuItem.Size = New System.Drawing.Size(289, 30)
        Me.ClientsAnniversariesToolStripMenuItem.Text = "Clients Anniversaries"
        '
        'SuppliersToolStripMenuItem1
        '
        Me.SuppliersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfSuppliersToolStripMenuItem, Me.SupplierStatementToolStripMenuItem, Me.AllSupplierStatementToolStripMenuItem})
        Me.SuppliersToolStripMenuItem1.Name = "SuppliersToolStripMenuItem1"
        Me.SuppliersToolStripMenuItem1.Size = New System.Drawing.Size(378, 30)
        Me.SuppliersToolStripMenuItem1.Text = "Suppliers"
        '
        'ListOfSuppliersToolStripMenuItem
        '
        Me.ListOfSuppliersToolStripMenuItem.Name = "ListOfSuppliersToolStripMenuItem"
        Me.ListOfSuppliersToolStripMenuItem.Size = New System.Drawing.Size(312, 30)
        Me.ListOfSuppliersToolStripMenuItem.Text = "List Of Suppliers"
        '
        'SupplierStatementToolStripMenuItem
        '
        Me.SupplierStatementToolStripMenuItem.Name = "SupplierStatementToolStripMenuItem"
        Me.SupplierStatementToolStripMenuItem.Size = New System.Drawing.Size(312, 30)
        Me.SupplierStatementToolStripMenuItem.Text = "Supplier Statement"
        '
        'AllSupplierStatementToolStripMenuItem
        '
        Me.AllSupplierStatementToolStripMenuItem.Name = "AllSupplierStatementToolStripMenuItem"
        Me.AllSupplierStatementToolStripMenuItem.Size = New System.Drawing.Size(312, 30)
        Me.AllSupplierStatementToolStripMenuItem.Text = "All Suppliers Statement"
        '
        'ExpenseAccountsToolStripMenuItem
        '
        Me.ExpenseAccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfAccountsToolStripMenuItem, Me.AccountsStatementToolStripMenuItem})
        Me.ExpenseAccountsToolStripMenuItem.Name = "ExpenseAccountsToolStripMenuItem"
        Me.ExpenseAccountsToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.ExpenseAccountsToolStripMenuItem.Text = "Expense Accounts"
        '
        'ListOfAccountsToolStripMenuItem
        '
        Me.ListOfAccountsToolStripMenuItem.Name = "ListOfAccountsToolStripMenuItem"
        Me.ListOfAccountsToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.ListOfAccountsToolStripMenuItem.Text = "List of Accounts"
        '
        'AccountsStatementToolStripMenuItem
        '
        Me.AccountsStatementToolStripMenuItem.Name = "AccountsStatementToolStripMenuItem"
        Me.AccountsStatementToolStripMenuItem.Size = New System.Drawing.Size(280, 30)
        Me.AccountsStatementToolStripMenuItem.Text = "Accounts Statement"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(375, 6)
        '
        'MI_Reports_Bank_Account_History
        '
        Me.MI_Reports_Bank_Account_History.Name = "MI_Reports_Bank_Account_History"
        Me.MI_Reports_Bank_Account_History.Size = New System.Drawing.Size(378, 30)
        Me.MI_Reports_Bank_Account_History.Text = "Bank Account History"
        '
        'FundsManagementLogToolStripMenuItem
        '
        Me.FundsManagementLogToolStripMenuItem.Name = "FundsManagementLogToolStripMenuItem"
        Me.FundsManagementLogToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.FundsManagementLogToolStripMenuItem.Text = "Funds Statement"
        '
        'CashReportToolStripMenuItem
        '
        Me.CashReportToolStripMenuItem.Name = "CashReportToolStripMenuItem"
        Me.CashReportToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.CashReportToolStripMenuItem.Text = "Cash Report"
        '
        'MI_Warehouse_Fund_Statement
        '
        Me.MI_Warehouse_Fund_Statement.Name = "MI_Warehouse_Fund_Statement"
        Me.MI_Warehouse_Fund_Statement.Size = New System.Drawing.Size(378, 30)
        Me.MI_Warehouse_Fund_Statement.Text = "Warehouses Funds Statement"
        '
        'AdjustmentsToolStripMenuItem
        '
        Me.AdjustmentsToolStripMenuItem.Name = "AdjustmentsToolStripMenuItem"
        Me.AdjustmentsToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.AdjustmentsToolStripMenuItem.Text = "Adjustments Report"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(375, 6)
        '
        'ExpensesToolStripMenuItem
        '
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.ExpensesToolStripMenuItem.Text = "Supplier Purchases"
        '
        'MI_Reports_Supplier_Purchases_Detailed
        '
        Me.MI_Reports_Supplier_Purchases_Detailed.Name = "MI_Reports_Supplier_Purchases_Detailed"
        Me.MI_Reports_Supplier_Purchases_Detailed.Size = New System.Drawing.Size(378, 30)
        Me.MI_Reports_Supplier_Purchases_Detailed.Text = "Supplier Purchases - Detailed"
        '
        'ExpenseReportToolStripMenuItem
        '
        Me.ExpenseReportToolStripMenuItem.Name = "ExpenseReportToolStripMenuItem"
        Me.ExpenseReportToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.ExpenseReportToolStripMenuItem.Text = "Expense Report"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(375, 6)
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockReportToolStripMenuItem1, Me.InventoryAuditLogToolStripMenuItem, Me.MI_Inventory_Item_Details, Me.ToolStripSeparator43, Me.StonesInventoryToolStripMenuItem, Me.GemsInventoryAuditLogToolStripMenuItem, Me.ToolStripSeparator5, Me.MI_Reports_Inventory_Consignment_Inventory, Me.ToolStripConsignment, Me.MI_Diamonds_Inv_By_Ounce, Me.ToolStripSeparator38, Me.InventoryCatalogToolStripMenuItem, Me.InventoryTrendToolStripMenuItem, Me.InventoryGoldReplacementToolStripMenuItem, Me.PriceChangeHistoryToolStripMenuItem})
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.StockReportToolStripMenuItem.Text = "Inventory"
        '
        'StockReportToolStripMenuItem1
        '
        Me.StockReportToolStripMenuItem1.Name = "StockReportToolStripMenuItem1"
        Me.StockReportToolStripMenuItem1.Size = New System.Drawing.Size(447, 30)
        Me.StockReportToolStripMenuItem1.Text = "Inventory Report"
        '
        'InventoryAuditLogToolStripMenuItem
        '
        Me.InventoryAuditLogToolStripMenuItem.Name = "InventoryAuditLogToolStripMenuItem"
        Me.InventoryAuditLogToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.InventoryAuditLogToolStripMenuItem.Text = "Inventory Audit Log"
        '
        'MI_Inventory_Item_Details
        '
        Me.MI_Inventory_Item_Details.Name = "MI_Inventory_Item_Details"
        Me.MI_Inventory_Item_Details.Size = New System.Drawing.Size(447, 30)
        Me.MI_Inventory_Item_Details.Text = "Inventory Item Details"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(444, 6)
        '
        'StonesInventoryToolStripMenuItem
        '
        Me.StonesInventoryToolStripMenuItem.Name = "StonesInventoryToolStripMenuItem"
        Me.StonesInventoryToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.StonesInventoryToolStripMenuItem.Text = "Gems Inventory"
        '
        'GemsInventoryAuditLogToolStripMenuItem
        '
        Me.GemsInventoryAuditLogToolStripMenuItem.Name = "GemsInventoryAuditLogToolStripMenuItem"
        Me.GemsInventoryAuditLogToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.GemsInventoryAuditLogToolStripMenuItem.Text = "Gems Inventory Audit Log"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(444, 6)
        '
        'MI_Reports_Inventory_Consignment_Inventory
        '
        Me.MI_Reports_Inventory_Consignment_Inventory.Name = "MI_Reports_Inventory_Consignment_Inventory"
        Me.MI_Reports_Inventory_Consignment_Inventory.Size = New System.Drawing.Size(447, 30)
        Me.MI_Reports_Inventory_Consignment_Inventory.Text = "Consignment Inventory"
        '
        'ToolStripConsignment
        '
        Me.ToolStripConsignment.Name = "ToolStripConsignment"
        Me.ToolStripConsignment.Size = New System.Drawing.Size(444, 6)
        '
        'MI_Diamonds_Inv_By_Ounce
        '
        Me.MI_Diamonds_Inv_By_Ounce.Name = "MI_Diamonds_Inv_By_Ounce"
        Me.MI_Diamonds_Inv_By_Ounce.Size = New System.Drawing.Size(447, 30)
        Me.MI_Diamonds_Inv_By_Ounce.Text = "Diamonds Inventory - Filter By Ounce"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(444, 6)
        '
        'InventoryCatalogToolStripMenuItem
        '
        Me.InventoryCatalogToolStripMenuItem.Name = "InventoryCatalogToolStripMenuItem"
        Me.InventoryCatalogToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.InventoryCatalogToolStripMenuItem.Text = "Inventory Catalog"
        '
        'InventoryTrendToolStripMenuItem
        '
        Me.InventoryTrendToolStripMenuItem.Name = "InventoryTrendToolStripMenuItem"
        Me.InventoryTrendToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.InventoryTrendToolStripMenuItem.Text = "Inventory Trend"
        '
        'InventoryGoldReplacementToolStripMenuItem
        '
        Me.InventoryGoldReplacementToolStripMenuItem.Name = "InventoryGoldReplacementToolStripMenuItem"
        Me.InventoryGoldReplacementToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.InventoryGoldReplacementToolStripMenuItem.Text = "Inventory Gold Replacement"
        '
        'PriceChangeHistoryToolStripMenuItem
        '
        Me.PriceChangeHistoryToolStripMenuItem.Name = "PriceChangeHistoryToolStripMenuItem"
        Me.PriceChangeHistoryToolStripMenuItem.Size = New System.Drawing.Size(447, 30)
        Me.PriceChangeHistoryToolStripMenuItem.Text = "Price Change History"
        '
        'MI_Reports_Management_Reports
        '
        Me.MI_Reports_Management_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseOrderToolStripMenuItem1, Me.SalesReportToolStripMenuItem, Me.MI_Reports_Sales_Archive, Me.TB_Reports_Gold_Purchase, Me.MI_Reports_Management_Online_Orders, Me.AppraisalValuationsReportToolStripMenuItem, Me.TB_Reports_Production_Repairs_Report, Me.MI_Reports_Polish, Me.MI_Reports_Settings_Order, Me.MI_Special_Order, Me.GoldDismantlongLossReportToolStripMenuItem, Me.ToolStripSeparator30, Me.ReceivablesPayablesReportToolStripMenuItem, Me.CreditCardsReportToolStripMenuItem, Me.ChequesReportToolStripMenuItem, Me.ToolStripSeparator33, Me.MI_Attendance, Me.MI_Reports_Reconciliation})
        Me.MI_Reports_Management_Reports.Name = "MI_Reports_Management_Reports"
        Me.MI_Reports_Management_Reports.Size = New System.Drawing.Size(378, 30)
        Me.MI_Reports_Management_Reports.Text = "Management Reports"
        '
        'PurchaseOrderToolStripMenuItem1
        '
        Me.PurchaseOrderToolStripMenuItem1.Name = "PurchaseOrderToolStripMenuItem1"
        Me.PurchaseOrderToolStripMenuItem1.Size = New System.Drawing.Size(451, 30)
        Me.PurchaseOrderToolStripMenuItem1.Text = "Purchase Orders"
        '
        'SalesReportToolStripMenuItem
        '
        Me.SalesReportToolStripMenuItem.Name = "SalesReportToolStripMenuItem"
        Me.SalesReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.SalesReportToolStripMenuItem.Text = "Sales Report"
        '
        'MI_Reports_Sales_Archive
        '
        Me.MI_Reports_Sales_Archive.Name = "MI_Reports_Sales_Archive"
        Me.MI_Reports_Sales_Archive.Size = New System.Drawing.Size(451, 30)
        Me.MI_Reports_Sales_Archive.Text = "Sales Archive"
        '
        'TB_Reports_Gold_Purchase
        '
        Me.TB_Reports_Gold_Purchase.Name = "TB_Reports_Gold_Purchase"
        Me.TB_Reports_Gold_Purchase.Size = New System.Drawing.Size(451, 30)
        Me.TB_Reports_Gold_Purchase.Text = "Gold Purchase From Clients Report"
        '
        'MI_Reports_Management_Online_Orders
        '
        Me.MI_Reports_Management_Online_Orders.Name = "MI_Reports_Management_Online_Orders"
        Me.MI_Reports_Management_Online_Orders.Size = New System.Drawing.Size(451, 30)
        Me.MI_Reports_Management_Online_Orders.Text = "Online Orders"
        '
        'AppraisalValuationsReportToolStripMenuItem
        '
        Me.AppraisalValuationsReportToolStripMenuItem.Name = "AppraisalValuationsReportToolStripMenuItem"
        Me.AppraisalValuationsReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.AppraisalValuationsReportToolStripMenuItem.Text = "Appraisal / Valuations Report"
        '
        'TB_Reports_Production_Repairs_Report
        '
        Me.TB_Reports_Production_Repairs_Report.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductionReportToolStripMenuItem, Me.Production0ServiceDetailsToolStripMenuItem, Me.ToolStripSeparator42, Me.RepairsReportToolStripMenuItem, Me.RepairOrderSupplierTrackingToolStripMenuItem1, Me.RepairOrderServicesDetailsToolStripMenuItem1})
        Me.TB_Reports_Production_Repairs_Report.Name = "TB_Reports_Production_Repairs_Report"
        Me.TB_Reports_Production_Repairs_Report.Size = New System.Drawing.Size(451, 30)
        Me.TB_Reports_Production_Repairs_Report.Text = "Production && Repair /  Custom Orders"
        '
        'ProductionReportToolStripMenuItem
        '
        Me.ProductionReportToolStripMenuItem.Name = "ProductionReportToolStripMenuItem"
        Me.ProductionReportToolStripMenuItem.Size = New System.Drawing.Size(501, 30)
        Me.ProductionReportToolStripMenuItem.Text = "Production Report"
        '
        'Production0ServiceDetailsToolStripMenuItem
        '
        Me.Production0ServiceDetailsToolStripMenuItem.Name = "Production0ServiceDetailsToolStripMenuItem"
        Me.Production0ServiceDetailsToolStripMenuItem.Size = New System.Drawing.Size(501, 30)
        Me.Production0ServiceDetailsToolStripMenuItem.Text = "Production - Service Details"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(498, 6)
        '
        'RepairsReportToolStripMenuItem
        '
        Me.RepairsReportToolStripMenuItem.Name = "RepairsReportToolStripMenuItem"
        Me.RepairsReportToolStripMenuItem.Size = New System.Drawing.Size(501, 30)
        Me.RepairsReportToolStripMenuItem.Text = "Repairs / Custom Orders Report"
        '
        'RepairOrderSupplierTrackingToolStripMenuItem1
        '
        Me.RepairOrderSupplierTrackingToolStripMenuItem1.Name = "RepairOrderSupplierTrackingToolStripMenuItem1"
        Me.RepairOrderSupplierTrackingToolStripMenuItem1.Size = New System.Drawing.Size(501, 30)
        Me.RepairOrderSupplierTrackingToolStripMenuItem1.Text = "Repair / Custom Orders - Supplier Tracking"
        '
        'RepairOrderServicesDetailsToolStripMenuItem1
        '
        Me.RepairOrderServicesDetailsToolStripMenuItem1.Name = "RepairOrderServicesDetailsToolStripMenuItem1"
        Me.RepairOrderServicesDetailsToolStripMenuItem1.Size = New System.Drawing.Size(501, 30)
        Me.RepairOrderServicesDetailsToolStripMenuItem1.Text = "Repair / Custom Orders - Service Details"
        '
        'MI_Reports_Polish
        '
        Me.MI_Reports_Polish.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PolishReportToolStripMenuItem, Me.PolishReturnsToolStripMenuItem})
        Me.MI_Reports_Polish.Name = "MI_Reports_Polish"
        Me.MI_Reports_Polish.Size = New System.Drawing.Size(451, 30)
        Me.MI_Reports_Polish.Text = "Polish Orders"
        '
        'PolishReportToolStripMenuItem
        '
        Me.PolishReportToolStripMenuItem.Name = "PolishReportToolStripMenuItem"
        Me.PolishReportToolStripMenuItem.Size = New System.Drawing.Size(226, 30)
        Me.PolishReportToolStripMenuItem.Text = "Polish Report"
        '
        'PolishReturnsToolStripMenuItem
        '
        Me.PolishReturnsToolStripMenuItem.Name = "PolishReturnsToolStripMenuItem"
        Me.PolishReturnsToolStripMenuItem.Size = New System.Drawing.Size(226, 30)
        Me.PolishReturnsToolStripMenuItem.Text = "Polish Returns"
        '
        'MI_Reports_Settings_Order
        '
        Me.MI_Reports_Settings_Order.Name = "MI_Reports_Settings_Order"
        Me.MI_Reports_Settings_Order.Size = New System.Drawing.Size(451, 30)
        Me.MI_Reports_Settings_Order.Text = "Settings Orders"
        '
        'MI_Special_Order
        '
        Me.MI_Special_Order.Name = "MI_Special_Order"
        Me.MI_Special_Order.Size = New System.Drawing.Size(451, 30)
        Me.MI_Special_Order.Text = "Special Orders"
        '
        'GoldDismantlongLossReportToolStripMenuItem
        '
        Me.GoldDismantlongLossReportToolStripMenuItem.Name = "GoldDismantlongLossReportToolStripMenuItem"
        Me.GoldDismantlongLossReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.GoldDismantlongLossReportToolStripMenuItem.Text = "Gold Dismantling Loss Report"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(448, 6)
        '
        'ReceivablesPayablesReportToolStripMenuItem
        '
        Me.ReceivablesPayablesReportToolStripMenuItem.Name = "ReceivablesPayablesReportToolStripMenuItem"
        Me.ReceivablesPayablesReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.ReceivablesPayablesReportToolStripMenuItem.Text = "Receivables/Payables Report"
        Me.ReceivablesPayablesReportToolStripMenuItem.Visible = False
        '
        'CreditCardsReportToolStripMenuItem
        '
        Me.CreditCardsReportToolStripMenuItem.Name = "CreditCardsReportToolStripMenuItem"
        Me.CreditCardsReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.CreditCardsReportToolStripMenuItem.Text = "Credit Cards Report"
        '
        'ChequesReportToolStripMenuItem
        '
        Me.ChequesReportToolStripMenuItem.Name = "ChequesReportToolStripMenuItem"
        Me.ChequesReportToolStripMenuItem.Size = New System.Drawing.Size(451, 30)
        Me.ChequesReportToolStripMenuItem.Text = "Cheques Report"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(448, 6)
        '
        'MI_Attendance
        '
        Me.MI_Attendance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AttendanceReportToolStripMenuItem})
        Me.MI_Attendance.Name = "MI_Attendance"
        Me.MI_Attendance.Size = New System.Drawing.Size(451, 30)
        Me.MI_Attendance.Text = "Attendance Log"
        '
        'AttendanceReportToolStripMenuItem
        '
        Me.AttendanceReportToolStripMenuItem.Name = "AttendanceReportToolStripMenuItem"
        Me.AttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(271, 30)
        Me.AttendanceReportToolStripMenuItem.Text = "Attendance Report "
        '
        'MI_Reports_Reconciliation
        '
        Me.MI_Reports_Reconciliation.Name = "MI_Reports_Reconciliation"
        Me.MI_Reports_Reconciliation.Size = New System.Drawing.Size(451, 30)
        Me.MI_Reports_Reconciliation.Text = "Reconciliation Report"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(375, 6)
        '
        'MI_Dashboard
        '
        Me.MI_Dashboard.Name = "MI_Dashboard"
        Me.MI_Dashboard.Size = New System.Drawing.Size(378, 30)
        Me.MI_Dashboard.Text = "Dashboard && Analytics"
        '
        'MI_WholeSale_Transactions
        '
        Me.MI_WholeSale_Transactions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReprintReviewRdersToolStripMenuItem, Me.ReportAllTransactionsToolStripMenuItem})
        Me.MI_WholeSale_Transactions.Name = "MI_WholeSale_Transactions"
        Me.MI_WholeSale_Transactions.Size = New System.Drawing.Size(378, 30)
        Me.MI_WholeSale_Transactions.Text = "WholeSale Transactions"
        '
        'ReprintReviewRdersToolStripMenuItem
        '
        Me.ReprintReviewRdersToolStripMenuItem.Name = "ReprintReviewRdersToolStripMenuItem"
        Me.ReprintReviewRdersToolStripMenuItem.Size = New System.Drawing.Size(316, 30)
        Me.ReprintReviewRdersToolStripMenuItem.Text = "Reprint / Review Orders"
        '
        'ReportAllTransactionsToolStripMenuItem
        '
        Me.ReportAllTransactionsToolStripMenuItem.Name = "ReportAllTransactionsToolStripMenuItem"
        Me.ReportAllTransactionsToolStripMenuItem.Size = New System.Drawing.Size(316, 30)
        Me.ReportAllTransactionsToolStripMenuItem.Text = "Report All Transactions"
        '
        'ViewRappaportLiveToolStripMenuItem
        '
        Me.ViewRappaportLiveToolStripMenuItem.Name = "ViewRappaportLiveToolStripMenuItem"
        Me.ViewRappaportLiveToolStripMenuItem.Size = New System.Drawing.Size(378, 30)
        Me.ViewRappaportLiveToolStripMenuItem.Text = "View Rappaport Live"
        '
        'MI_SMS_EMAIL
        '
        Me.MI_SMS_EMAIL.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendSMSToAllClientsToolStripMenuItem, Me.SMSReportAndStatisticsToolStripMenuItem, Me.ReprocessPendingSMSToolStripMenuItem2, Me.BulkSMSReportToolStripMenuItem, Me.ToolStripSeparator7, Me.SendEmailToolStripMenuItem, Me.EmailLoggingToolStripMenuItem})
        Me.MI_SMS_EMAIL.Image = CType(resources.GetObject("MI_SMS_EMAIL.Image"), System.Drawing.Image)
        Me.MI_SMS_EMAIL.Name = "MI_SMS_EMAIL"
        Me.MI_SMS_EMAIL.Size = New System.Drawing.Size(186, 30)
        Me.MI_SMS_EMAIL.Text = "SMS && Emails"
        '
        'SendSMSToAllClientsToolStripMenuItem
        '
        Me.SendSMSToAllClientsToolStripMenuItem.Name = "SendSMSToAllClientsToolStripMenuItem"
        Me.SendSMSToAllClientsToolStripMenuItem.Size = New System.Drawing.Size(339, 30)
        Me.SendSMSToAllClientsToolStripMenuItem.Text = "Send SMS"
        '
        'SMSReportAndStatisticsToolStripMenuItem
        '
        Me.SMSReportAndStatisticsToolStripMenuItem.Name = "SMSReportAndStatisticsToolStripMenuItem"
        Me.SMSReportAndStatisticsToolStripMenuItem.Size = New System.Drawing.Size(339, 30)
        Me.SMSReportAndStatisticsToolStripMenuItem.Text = "SMS Report and Statistics"
        '
        'ReprocessPendingSMSToolStripMenuItem2
        '
        Me.ReprocessPendingSMSToolStripMenuItem2.Name = "ReprocessPendingSMSToolStripMenuItem2"
        Me.ReprocessPendingSMSToolStripMenuItem2.Size = New System.Drawing.Size(339, 30)
        Me.ReprocessPendingSMSToolStripMenuItem2.Text = "Reprocess Pending SMS"
        '
        'BulkSMSReportToolStripMenuItem
        '
        Me.BulkSMSReportToolStripMenuItem.Name = "BulkSMSReportToolStripMenuItem"
        Me.BulkSMSReportToolStripMenuItem.Size = New System.Drawing.Size(339, 30)
        Me.BulkSMSReportToolStripMenuItem.Text = "Bulk SMS Report"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(336, 6)
        '
        'SendEmailToolStripMenuItem
        '
        Me.SendEmailToolStripMenuItem.Name = "SendEmailToolStripMenuItem"
        Me.SendEmailToolStripMenuItem.Size = New System.Drawing.Size(339, 30)
        Me.SendEmailToolStripMenuItem.Text = "Send Email"
        '
        'EmailLoggingToolStripMenuItem
        '
        Me.EmailLoggingToolStripMenuItem.Name = "EmailLoggingToolStripMenuItem"
        Me.EmailLoggingToolStripMenuItem.Size = New System.Drawing.Size(339, 30)
        Me.EmailLoggingToolStripMenuItem.Text = "Email Logging"
        '
        'MI_HELP
        '
        Me.MI_HELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.MI_Admin_Portal, Me.AdminLayoutCustomizationToolStripMenuItem, Me.MI_Maintenance, Me.MI_Change_Date_Time, Me.ToolStripSeparator4, Me.SendLogFileToSupportToolStripMenuItem, Me.MI_Import_Inventory, Me.MI_HELP_BULK_PRICE_UPDATE, Me.MI_Import_CLients, Me.RefreshRappaportRecordsToolStripMenuItem, Me.BarcodeLayoutControlToolStripMenuItem, Me.DownloadLatestVersionToolStripMenuItem, Me.InstallLatestVersionOnNextRestartToolStripMenuItem, Me.DatabaseBackupToolStripMenuItem, Me.AnydeskToolStripMenuItem, Me.SwitchArabicToolStripMenuItem, Me.SwitchToSubtitleTranslationToolStripMenuItem, Me.RFIDControllerToolStripMenuItem})
        Me.MI_HELP.Image = CType(resources.GetObject("MI_HELP.Image"), System.Drawing.Image)
        Me.MI_HELP.Name = "MI_HELP"
        Me.MI_HELP.Size = New System.Drawing.Size(89, 30)
        Me.MI_HELP.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MI_Admin_Portal
        '
        Me.MI_Admin_Portal.Name = "MI_Admin_Portal"
        Me.MI_Admin_Portal.Size = New System.Drawing.Size(587, 30)
        Me.MI_Admin_Portal.Text = "Admin Portal"
        '
        'AdminLayoutCustomizationToolStripMenuItem
        '
        Me.AdminLayoutCustomizationToolStripMenuItem.Name = "AdminLayoutCustomizationToolStripMenuItem"
        Me.AdminLayoutCustomizationToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.AdminLayoutCustomizationToolStripMenuItem.Text = "Admin Layout Customization"
        '
        'MI_Maintenance
        '
        Me.MI_Maintenance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaintenanceToolStripMenuItem, Me.ConfigurationToolStripMenuItem, Me.ControlsConfigToolStripMenuItem})
        Me.MI_Maintenance.Name = "MI_Maintenance"
        Me.MI_Maintenance.Size = New System.Drawing.Size(587, 30)
        Me.MI_Maintenance.Text = "Maintenance"
        '
        'MaintenanceToolStripMenuItem
        '
        Me.MaintenanceToolStripMenuItem.Name = "MaintenanceToolStripMenuItem"
        Me.MaintenanceToolStripMenuItem.Size = New System.Drawing.Size(234, 30)
        Me.MaintenanceToolStripMenuItem.Text = "Maintenance"
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        Me.ConfigurationToolStripMenuItem.Size = New System.Drawing.Size(234, 30)
        Me.ConfigurationToolStripMenuItem.Text = "Configuration"
        '
        'ControlsConfigToolStripMenuItem
        '
        Me.ControlsConfigToolStripMenuItem.Name = "ControlsConfigToolStripMenuItem"
        Me.ControlsConfigToolStripMenuItem.Size = New System.Drawing.Size(234, 30)
        Me.ControlsConfigToolStripMenuItem.Text = "Controls Config"
        '
        'MI_Change_Date_Time
        '
        Me.MI_Change_Date_Time.Name = "MI_Change_Date_Time"
        Me.MI_Change_Date_Time.Size = New System.Drawing.Size(587, 30)
        Me.MI_Change_Date_Time.Text = "Change Date Time"
        Me.MI_Change_Date_Time.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(584, 6)
        '
        'SendLogFileToSupportToolStripMenuItem
        '
        Me.SendLogFileToSupportToolStripMenuItem.Name = "SendLogFileToSupportToolStripMenuItem"
        Me.SendLogFileToSupportToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.SendLogFileToSupportToolStripMenuItem.Text = "Send Log File to Support"
        Me.SendLogFileToSupportToolStripMenuItem.Visible = False
        '
        'MI_Import_Inventory
        '
        Me.MI_Import_Inventory.Name = "MI_Import_Inventory"
        Me.MI_Import_Inventory.Size = New System.Drawing.Size(587, 30)
        Me.MI_Import_Inventory.Text = "Inventory Import By Bulk"
        '
        'MI_HELP_BULK_PRICE_UPDATE
        '
        Me.MI_HELP_BULK_PRICE_UPDATE.Name = "MI_HELP_BULK_PRICE_UPDATE"
        Me.MI_HELP_BULK_PRICE_UPDATE.Size = New System.Drawing.Size(587, 30)
        Me.MI_HELP_BULK_PRICE_UPDATE.Text = "Bulk Price Update"
        Me.MI_HELP_BULK_PRICE_UPDATE.Visible = False
        '
        'MI_Import_CLients
        '
        Me.MI_Import_CLients.Name = "MI_Import_CLients"
        Me.MI_Import_CLients.Size = New System.Drawing.Size(587, 30)
        Me.MI_Import_CLients.Text = "Clients Import"
        '
        'RefreshRappaportRecordsToolStripMenuItem
        '
        Me.RefreshRappaportRecordsToolStripMenuItem.Name = "RefreshRappaportRecordsToolStripMenuItem"
        Me.RefreshRappaportRecordsToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.RefreshRappaportRecordsToolStripMenuItem.Text = "Refresh Rappaport Records"
        '
        'BarcodeLayoutControlToolStripMenuItem
        '
        Me.BarcodeLayoutControlToolStripMenuItem.Name = "BarcodeLayoutControlToolStripMenuItem"
        Me.BarcodeLayoutControlToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.BarcodeLayoutControlToolStripMenuItem.Text = "Barcode Layout Control"
        Me.BarcodeLayoutControlToolStripMenuItem.Visible = False
        '
        'DownloadLatestVersionToolStripMenuItem
        '
        Me.DownloadLatestVersionToolStripMenuItem.Name = "DownloadLatestVersionToolStripMenuItem"
        Me.DownloadLatestVersionToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.DownloadLatestVersionToolStripMenuItem.Text = "Download Latest Version"
        '
        'InstallLatestVersionOnNextRestartToolStripMenuItem
        '
        Me.InstallLatestVersionOnNextRestartToolStripMenuItem.Name = "InstallLatestVersionOnNextRestartToolStripMenuItem"
        Me.InstallLatestVersionOnNextRestartToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.InstallLatestVersionOnNextRestartToolStripMenuItem.Text = "Schedule Latest Version Installation on Next Restart"
        Me.InstallLatestVersionOnNextRestartToolStripMenuItem.Visible = False
        '
        'DatabaseBackupToolStripMenuItem
        '
        Me.DatabaseBackupToolStripMenuItem.Name = "DatabaseBackupToolStripMenuItem"
        Me.DatabaseBackupToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.DatabaseBackupToolStripMenuItem.Text = "Database Backup"
        Me.DatabaseBackupToolStripMenuItem.Visible = False
        '
        'AnydeskToolStripMenuItem
        '
        Me.AnydeskToolStripMenuItem.Name = "AnydeskToolStripMenuItem"
        Me.AnydeskToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.AnydeskToolStripMenuItem.Text = "Anydesk"
        '
        'SwitchArabicToolStripMenuItem
        '
        Me.SwitchArabicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.FrenchToolStripMenuItem, Me.SpanishToolStripMenuItem, Me.PortogueseToolStripMenuItem, Me.ItalianToolStripMenuItem, Me.DanishToolStripMenuItem, Me.IndonesianToolStripMenuItem, Me.ArabicToolStripMenuItem})
        Me.SwitchArabicToolStripMenuItem.Name = "SwitchArabicToolStripMenuItem"
        Me.SwitchArabicToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.SwitchArabicToolStripMenuItem.Text = "Switch Language"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'FrenchToolStripMenuItem
        '
        Me.FrenchToolStripMenuItem.Name = "FrenchToolStripMenuItem"
        Me.FrenchToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.FrenchToolStripMenuItem.Text = "French"
        '
        'SpanishToolStripMenuItem
        '
        Me.SpanishToolStripMenuItem.Name = "SpanishToolStripMenuItem"
        Me.SpanishToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.SpanishToolStripMenuItem.Text = "Spanish"
        '
        'PortogueseToolStripMenuItem
        '
        Me.PortogueseToolStripMenuItem.Name = "PortogueseToolStripMenuItem"
        Me.PortogueseToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.PortogueseToolStripMenuItem.Text = "Portuguese"
        '
        'ItalianToolStripMenuItem
        '
        Me.ItalianToolStripMenuItem.Name = "ItalianToolStripMenuItem"
        Me.ItalianToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.ItalianToolStripMenuItem.Text = "Italian"
        '
        'DanishToolStripMenuItem
        '
        Me.DanishToolStripMenuItem.Name = "DanishToolStripMenuItem"
        Me.DanishToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.DanishToolStripMenuItem.Text = "Dutch"
        '
        'IndonesianToolStripMenuItem
        '
        Me.IndonesianToolStripMenuItem.Name = "IndonesianToolStripMenuItem"
        Me.IndonesianToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.IndonesianToolStripMenuItem.Text = "Indonesian"
        '
        'ArabicToolStripMenuItem
        '
        Me.ArabicToolStripMenuItem.Name = "ArabicToolStripMenuItem"
        Me.ArabicToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.ArabicToolStripMenuItem.Text = "Arabic"
        '
        'SwitchToSubtitleTranslationToolStripMenuItem
        '
        Me.SwitchToSubtitleTranslationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoneToolStripMenuItem, Me.EnglishToolStripMenuItem1, Me.FrenchToolStripMenuItem1, Me.SpanishToolStripMenuItem1, Me.ItalianToolStripMenuItem1, Me.DutchToolStripMenuItem, Me.IndosianToolStripMenuItem, Me.PortugueseToolStripMenuItem, Me.ArabicToolStripMenuItem1})
        Me.SwitchToSubtitleTranslationToolStripMenuItem.Name = "SwitchToSubtitleTranslationToolStripMenuItem"
        Me.SwitchToSubtitleTranslationToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.SwitchToSubtitleTranslationToolStripMenuItem.Text = "Switch to Subtitle Translation"
        '
        'NoneToolStripMenuItem
        '
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.NoneToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.NoneToolStripMenuItem.Text = "None"
        '
        'EnglishToolStripMenuItem1
        '
        Me.EnglishToolStripMenuItem1.Name = "EnglishToolStripMenuItem1"
        Me.EnglishToolStripMenuItem1.Size = New System.Drawing.Size(195, 30)
        Me.EnglishToolStripMenuItem1.Text = "English"
        '
        'FrenchToolStripMenuItem1
        '
        Me.FrenchToolStripMenuItem1.Name = "FrenchToolStripMenuItem1"
        Me.FrenchToolStripMenuItem1.Size = New System.Drawing.Size(195, 30)
        Me.FrenchToolStripMenuItem1.Text = "French"
        '
        'SpanishToolStripMenuItem1
        '
        Me.SpanishToolStripMenuItem1.Name = "SpanishToolStripMenuItem1"
        Me.SpanishToolStripMenuItem1.Size = New System.Drawing.Size(195, 30)
        Me.SpanishToolStripMenuItem1.Text = "Spanish"
        '
        'ItalianToolStripMenuItem1
        '
        Me.ItalianToolStripMenuItem1.Name = "ItalianToolStripMenuItem1"
        Me.ItalianToolStripMenuItem1.Size = New System.Drawing.Size(195, 30)
        Me.ItalianToolStripMenuItem1.Text = "Italian"
        '
        'DutchToolStripMenuItem
        '
        Me.DutchToolStripMenuItem.Name = "DutchToolStripMenuItem"
        Me.DutchToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.DutchToolStripMenuItem.Text = "Dutch"
        '
        'IndosianToolStripMenuItem
        '
        Me.IndosianToolStripMenuItem.Name = "IndosianToolStripMenuItem"
        Me.IndosianToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.IndosianToolStripMenuItem.Text = "Indosian"
        '
        'PortugueseToolStripMenuItem
        '
        Me.PortugueseToolStripMenuItem.Name = "PortugueseToolStripMenuItem"
        Me.PortugueseToolStripMenuItem.Size = New System.Drawing.Size(195, 30)
        Me.PortugueseToolStripMenuItem.Text = "Portuguese"
        '
        'ArabicToolStripMenuItem1
        '
        Me.ArabicToolStripMenuItem1.Name = "ArabicToolStripMenuItem1"
        Me.ArabicToolStripMenuItem1.Size = New System.Drawing.Size(195, 30)
        Me.ArabicToolStripMenuItem1.Text = "Arabic"
        '
        'RFIDControllerToolStripMenuItem
        '
        Me.RFIDControllerToolStripMenuItem.Name = "RFIDControllerToolStripMenuItem"
        Me.RFIDControllerToolStripMenuItem.Size = New System.Drawing.Size(587, 30)
        Me.RFIDControllerToolStripMenuItem.Text = "RFID Controller"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 140
        '
        'T_Clock_Temp
        '
        Me.T_Clock_Temp.BackColor = System.Drawing.Color.DarkGray
        Me.T_Clock_Temp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Clock_Temp.Font = New System.Drawing.Font("Palatino Linotype", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Clock_Temp.ForeColor = System.Drawing.Color.Black
        Me.T_Clock_Temp.Location = New System.Drawing.Point(1012, 290)
        Me.T_Clock_Temp.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Clock_Temp.Multiline = True
        Me.T_Clock_Temp.Name = "T_Clock_Temp"
        Me.T_Clock_Temp.Size = New System.Drawing.Size(162, 66)
        Me.T_Clock_Temp.TabIndex = 489
        Me.T_Clock_Temp.Visible = False
        '
        'TIMER_Orders_Counter
        '
        Me.TIMER_Orders_Counter.Enabled = True
        Me.TIMER_Orders_Counter.Interval = 60000
        '
        'P_Order
        '
        Me.P_Order.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Order.Controls.Add(Me.B_Cash)
        Me.P_Order.Controls.Add(Me.T_Cash)
        Me.P_Order.Controls.Add(Me.L_Cash_Amount)
        Me.P_Order.Controls.Add(Me.B_O_Close)
        Me.P_Order.Controls.Add(Me.P_O_Delivery)
        Me.P_Order.Controls.Add(Me.L_O_Delivery_Status)
        Me.P_Order.Controls.Add(Me.L_O_Total)
        Me.P_Order.Controls.Add(Me.L_O_Type)
        Me.P_Order.Controls.Add(Me.L_O_Balance)
        Me.P_Order.Controls.Add(Me.L_O_Status)
        Me.P_Order.Controls.Add(Me.L_O_Client)
        Me.P_Order.Controls.Add(Me.Label13)
        Me.P_Order.Controls.Add(Me.T_O_Number)
        Me.P_Order.Location = New System.Drawing.Point(438, 418)
        Me.P_Order.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_Order.Name = "P_Order"
        Me.P_Order.Size = New System.Drawing.Size(876, 490)
        Me.P_Order.TabIndex = 1954
        Me.P_Order.Visible = False
        '
        'B_Cash
        '
        Me.B_Cash.BackColor = System.Drawing.Color.Gray
        Me.B_Cash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cash.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Cash.FlatAppearance.BorderSize = 0
        Me.B_Cash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cash.ForeColor = System.Drawing.Color.White
        Me.B_Cash.Location = New System.Drawing.Point(736, 131)
        Me.B_Cash.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_Cash.Name = "B_Cash"
        Me.B_Cash.Size = New System.Drawing.Size(124, 51)
        Me.B_Cash.TabIndex = 18654
        Me.B_Cash.Text = "MAKE RECEIPT VOUCHER"
        Me.B_Cash.UseVisualStyleBackColor = True
        Me.B_Cash.Visible = False
        '
        'T_Cash
        '
        Me.T_Cash.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_Cash.Location = New System.Drawing.Point(614, 139)
        Me.T_Cash.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_Cash.Name = "T_Cash"
        Me.T_Cash.Size = New System.Drawing.Size(103, 31)
        Me.T_Cash.TabIndex = 18652
        Me.T_Cash.Visible = False
        '
        'L_Cash_Amount
        '
        Me.L_Cash_Amount.AutoSize = True
        Me.L_Cash_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_Cash_Amount.ForeColor = System.Drawing.Color.Black
        Me.L_Cash_Amount.Location = New System.Drawing.Point(508, 141)
        Me.L_Cash_Amount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Cash_Amount.Name = "L_Cash_Amount"
        Me.L_Cash_Amount.Size = New System.Drawing.Size(66, 20)
        Me.L_Cash_Amount.TabIndex = 18653
        Me.L_Cash_Amount.Text = "Amount"
        Me.L_Cash_Amount.Visible = False
        '
        'B_O_Close
        '
        Me.B_O_Close.BackColor = System.Drawing.Color.Gray
        Me.B_O_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_O_Close.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_O_Close.FlatAppearance.BorderSize = 0
        Me.B_O_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_O_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_O_Close.ForeColor = System.Drawing.Color.White
        Me.B_O_Close.Location = New System.Drawing.Point(718, 427)
        Me.B_O_Close.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.B_O_Close.Name = "B_O_Close"
        Me.B_O_Close.Size = New System.Drawing.Size(124, 50)
        Me.B_O_Close.TabIndex = 18646
        Me.B_O_Close.Text = "CLOSE"
        Me.B_O_Close.UseVisualStyleBackColor = False
        '
        'P_O_Delivery
        '
        Me.P_O_Delivery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_O_Delivery.Controls.Add(Me.BP_CAMERA)
        Me.P_O_Delivery.Controls.Add(Me.BP_Upload_Image)
        Me.P_O_Delivery.Controls.Add(Me.PB_Image2)
        Me.P_O_Delivery.Controls.Add(Me.Button4)
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivered_By)
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivery_Time)
        Me.P_O_Delivery.Controls.Add(Me.Label8)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Notes)
        Me.P_O_Delivery.Controls.Add(Me.Label7)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Delivered_To)
        Me.P_O_Delivery.Location = New System.Drawing.Point(-2, 178)
        Me.P_O_Delivery.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.P_O_Delivery.Name = "P_O_Delivery"
        Me.P_O_Delivery.Size = New System.Drawing.Size(705, 308)
        Me.P_O_Delivery.TabIndex = 1961
        Me.P_O_Delivery.Visible = False
        '
        'BP_CAMERA
        '
        Me.BP_CAMERA.BackgroundImage = CType(resources.GetObject("BP_CAMERA.BackgroundImage"), System.Drawing.Image)
        Me.BP_CAMERA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_CAMERA.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_CAMERA.FlatAppearance.BorderSize = 0
        Me.BP_CAMERA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_CAMERA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_CAMERA.ForeColor = System.Drawing.Color.Black
        Me.BP_CAMERA.Location = New System.Drawing.Point(513, 177)
        Me.BP_CAMERA.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_CAMERA.Name = "BP_CAMERA"
        Me.BP_CAMERA.Size = New System.Drawing.Size(54, 50)
        Me.BP_CAMERA.TabIndex = 18768
        Me.BP_CAMERA.UseVisualStyleBackColor = True
        '
        'BP_Upload_Image
        '
        Me.BP_Upload_Image.BackgroundImage = CType(resources.GetObject("BP_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.BP_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BP_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.BP_Upload_Image.FlatAppearance.BorderSize = 0
        Me.BP_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BP_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.BP_Upload_Image.Location = New System.Drawing.Point(616, 177)
        Me.BP_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BP_Upload_Image.Name = "BP_Upload_Image"
        Me.BP_Upload_Image.Size = New System.Drawing.Size(60, 50)
        Me.BP_Upload_Image.TabIndex = 18767
        Me.BP_Upload_Image.UseVisualStyleBackColor = True
        '
        'PB_Image2
        '
        Me.PB_Image2.Location = New System.Drawing.Point(515, 20)
        Me.PB_Image2.Margin = New System.Windows.Forms.Padding(2)
        Me.PB_Image2.Name = "PB_Image2"
        Me.PB_Image2.Size = New System.Drawing.Size(176, 152)
        Me.PB_Image2.TabIndex = 18769
        Me.PB_Image2.TabStop = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(552, 246)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(124, 50)
        Me.Button4.TabIndex = 18646
        Me.Button4.Text = "UPDATE"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'L_O_D_Delivered_By
        '
        Me.L_O_D_Delivered_By.AutoSize = True
        Me.L_O_D_Delivered_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_D_Delivered_By.ForeColor = System.Drawing.Color.Black
        Me.L_O_D_Delivered_By.Location = New System.Drawing.Point(12, 192)
        Me.L_O_D_Delivered_By.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_D_Delivered_By.Name = "L_O_D_Delivered_By"
        Me.L_O_D_Delivered_By.Size = New System.Drawing.Size(105, 20)
        Me.L_O_D_Delivered_By.TabIndex = 1967
        Me.L_O_D_Delivered_By.Text = "Delivered By"
        Me.L_O_D_Delivered_By.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_O_D_Delivery_Time
        '
        Me.L_O_D_Delivery_Time.AutoSize = True
        Me.L_O_D_Delivery_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_D_Delivery_Time.ForeColor = System.Drawing.Color.Black
        Me.L_O_D_Delivery_Time.Location = New System.Drawing.Point(11, 232)
        Me.L_O_D_Delivery_Time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_D_Delivery_Time.Name = "L_O_D_Delivery_Time"
        Me.L_O_D_Delivery_Time.Size = New System.Drawing.Size(153, 20)
        Me.L_O_D_Delivery_Time.TabIndex = 1966
        Me.L_O_D_Delivery_Time.Text = "Delivery Date Time"
        Me.L_O_D_Delivery_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(11, 54)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 20)
        Me.Label8.TabIndex = 1965
        Me.Label8.Text = "Notes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_D_Notes
        '
        Me.T_O_D_Notes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_O_D_Notes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_D_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Notes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_O_D_Notes.Location = New System.Drawing.Point(173, 54)
        Me.T_O_D_Notes.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_O_D_Notes.Multiline = True
        Me.T_O_D_Notes.Name = "T_O_D_Notes"
        Me.T_O_D_Notes.Size = New System.Drawing.Size(285, 119)
        Me.T_O_D_Notes.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 13)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 20)
        Me.Label7.TabIndex = 1963
        Me.Label7.Text = "Delivered To"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_D_Delivered_To
        '
        Me.T_O_D_Delivered_To.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_O_D_Delivered_To.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_O_D_Delivered_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Delivered_To.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_O_D_Delivered_To.Location = New System.Drawing.Point(173, 11)
        Me.T_O_D_Delivered_To.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.T_O_D_Delivered_To.Name = "T_O_D_Delivered_To"
        Me.T_O_D_Delivered_To.Size = New System.Drawing.Size(285, 31)
        Me.T_O_D_Delivered_To.TabIndex = 5
        '
        'L_O_Delivery_Status
        '
        Me.L_O_Delivery_Status.AutoSize = True
        Me.L_O_Delivery_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Delivery_Status.ForeColor = System.Drawing.Color.Black
        Me.L_O_Delivery_Status.Location = New System.Drawing.Point(11, 129)
        Me.L_O_Delivery_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Delivery_Status.Name = "L_O_Delivery_Status"
        Me.L_O_Delivery_Status.Size = New System.Drawing.Size(123, 20)
        Me.L_O_Delivery_Status.TabIndex = 1959
        Me.L_O_Delivery_Status.Text = "Delivery Status"
        Me.L_O_Delivery_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Delivery_Status.Visible = False
        '
        'L_O_Total
        '
        Me.L_O_Total.AutoSize = True
        Me.L_O_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Total.ForeColor = System.Drawing.Color.Black
        Me.L_O_Total.Location = New System.Drawing.Point(508, 11)
        Me.L_O_Total.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Total.Name = "L_O_Total"
        Me.L_O_Total.Size = New System.Drawing.Size(46, 20)
        Me.L_O_Total.TabIndex = 1958
        Me.L_O_Total.Text = "Total"
        Me.L_O_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Total.Visible = False
        '
        'L_O_Type
        '
        Me.L_O_Type.AutoSize = True
        Me.L_O_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Type.ForeColor = System.Drawing.Color.Black
        Me.L_O_Type.Location = New System.Drawing.Point(11, 92)
        Me.L_O_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Type.Name = "L_O_Type"
        Me.L_O_Type.Size = New System.Drawing.Size(45, 20)
        Me.L_O_Type.TabIndex = 1957
        Me.L_O_Type.Text = "Type"
        Me.L_O_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Type.Visible = False
        '
        'L_O_Balance
        '
        Me.L_O_Balance.AutoSize = True
        Me.L_O_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Balance.ForeColor = System.Drawing.Color.Black
        Me.L_O_Balance.Location = New System.Drawing.Point(508, 55)
        Me.L_O_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Balance.Name = "L_O_Balance"
        Me.L_O_Balance.Size = New System.Drawing.Size(70, 20)
        Me.L_O_Balance.TabIndex = 1956
        Me.L_O_Balance.Text = "Balance"
        Me.L_O_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Balance.Visible = False
        '
        'L_O_Status
        '
        Me.L_O_Status.AutoSize = True
        Me.L_O_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Status.ForeColor = System.Drawing.Color.Black
        Me.L_O_Status.Location = New System.Drawing.Point(508, 101)
        Me.L_O_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Status.Name = "L_O_Status"
        Me.L_O_Status.Size = New System.Drawing.Size(57, 20)
        Me.L_O_Status.TabIndex = 1955
        Me.L_O_Status.Text = "Status"
        Me.L_O_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Status.Visible = False
        '
        'L_O_Client
        '
        Me.L_O_Client.AutoSize = True
        Me.L_O_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.2!)
        Me.L_O_Client.ForeColor = System.Drawing.Color.Black
        Me.L_O_Client.Location = New System.Drawing.Point(10, 55)
        Me.L_O_Client.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Client.Name = "L_O_Client"
        Me.L_O_Client.Size = New System.Drawing.Size(101, 20)
        Me.L_O_Client.TabIndex = 1954
        Me.L_O_Client.Text = "Client Name"
    End Sub

End Class
