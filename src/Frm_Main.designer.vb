Imports System.ComponentModel
Imports System.Windows.Forms

Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MI_File_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_User = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_User_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfilesManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Change_Password = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotePadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Tools_ExchangeRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintBarcodeReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Tools_Clients = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Invent_Transfer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Inv_Report_Sales_Team = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Gold_Purchase_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Sales_Report_Sales_Team = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Repairs_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Funds = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Funds_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Funds_Statement_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Tools_Inv_Barcode_Reprint = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiamondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNameOnTagToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Tools_Inventory_Validation = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_SETUP_Tax_Exchange_Rate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Funds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountryOriginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriceRangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CategoryExcludeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiamondsStonesPrefixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StonesColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StonesClarityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StonesCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StonesTreatmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Setup_Inventory_Attributes_Stock_Type_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppraisalValuationRemarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppraisalDetailsTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemListManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Other1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Other2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Other3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.StoneNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeOfServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeOfServiceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHeadersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepairServicesSupplierMappingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.AlloySetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionLossTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionLossTypeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionDescriptionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionServicesSupplierMappingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Services = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeaderOfServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CardTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintersSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientCountryMappingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupClientGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoiceDisplayFieldsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevenueShareListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Setup_Polish = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupHeadersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupServicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupServicesMappingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemDescriptionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Setup_Payroll_Type = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineStatusMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_SETUP_QUOTE = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuoteLine1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuoteLine2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Sales_Simulation = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsGoldLaborToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StonesPricesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateClientInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateSupplierInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateAccountInfromationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Bank_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup_Warehouses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Accounts_Other_Contacts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageOtherContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFromCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Daily_Management = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Start_Day = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inventory_Report_For_Sales_Team = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Purchase_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_Inv_Gold = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_Inv_Gold_Predefined_Price = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_Inv_Diamonds = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_New_Inv_Gems = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Inventory_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inv_Maintenance_Gold = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inv_Maintenance_Gold_Predefined_Price = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inv_Maintenance_Diamonds_Predefined_Price = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inv_Maintenance_Gems = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoldProductionDispatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldDismantlingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferGemsBetweenParcelsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TransferBetweenWarehousesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferToSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.BulkPriceUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inventory_Transfers = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inventory_Transfers_Transfer_Between_Warehouses = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferReceptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Inventory_Transfers_TransferWeightBetweenBulkGoldItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Inventory_TransferGemsBetweenWarehouseBranchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Appraisal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Operations_Sales_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSalesOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalesReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintSalesReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Operations_Sales_Sales_Simulation = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Polish = New System.Windows.Forms.ToolStripMenuItem()
        Me.PolishOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPolishOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintReturnOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApplyDiscountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setting = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintSettingOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderReturnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintOrderReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManufacturingOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Quotation = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewQuotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintQuotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuotationOpenOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuotationActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Consignment = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderManagementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConsignmentActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Return_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReturnOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenReturnOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Operations_Clients = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator()
        Me.TransferMoneyBetweenClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsWishlistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Suppliers = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseFromSupplierDynamicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferFromSupplierToSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.RePrintPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Purchase_From_Supplier_Details = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Expenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewExpensesEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensePaymentNewPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.RePrintPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Adjustments = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentRCPVGoldPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePurchaseFromSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevokeProductMaintenanceOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevokeClientInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Revoke_Special_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDeletedInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDeleteSalesOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetClientAccountBalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoyaltyPointsAdjustmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldFixingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReProcessPendingSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Operations_Inventory_Validation = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFIDInventoryValidationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventoryValidationResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemainingItemsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventorySanityCheckingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.GemsInventoryValidationResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GemsValidationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GemsRemainingItemsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventoryValidationArchiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Operations_PaymentReminders = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_SalesPerClientSupplierManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Payroll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations_Shopify = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetItemsMappingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Website_Import_Sales_From_Website = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShopifySalesViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteProductListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeWorkLoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Special_Access = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryValidationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryValidationResetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemainingItemsReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventorySanityCheckingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewExpensesEntryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensePaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPVToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseFromSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewPaymentVoucherToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferFromSupplierToSupplierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintPVToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepairsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Special_Access_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierPurchasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldPurchaseFromClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WarehouseFundStatementABCAshrafiehToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryAuditLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClientsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllClientsStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsAnniversariesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfSuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllSupplierStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reports_Bank_Account_History = New System.Windows.Forms.ToolStripMenuItem()
        Me.FundsManagementLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Warehouse_Fund_Statement = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Supplier_Purchases_Detailed = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryAuditLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Inventory_Item_Details = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.StonesInventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GemsInventoryAuditLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reports_Inventory_Consignment_Inventory = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripConsignment = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Diamonds_Inv_By_Ounce = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.InventoryCatalogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryTrendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryGoldReplacementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriceChangeHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Management_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseOrderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Sales_Archive = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_Reports_Gold_Purchase = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Management_Online_Orders = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppraisalValuationsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TB_Reports_Production_Repairs_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Production0ServiceDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.RepairsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepairOrderSupplierTrackingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepairOrderServicesDetailsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Polish = New System.Windows.Forms.ToolStripMenuItem()
        Me.PolishReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PolishReturnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Settings_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Special_Order = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldDismantlongLossReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReceivablesPayablesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditCardsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChequesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Attendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Reconciliation = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Dashboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_WholeSale_Transactions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintReviewRdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportAllTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewRappaportLiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_SMS_EMAIL = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendSMSToAllClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSReportAndStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprocessPendingSMSToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulkSMSReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailLoggingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_HELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Admin_Portal = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminLayoutCustomizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlsConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Change_Date_Time = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.SendLogFileToSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Import_Inventory = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_HELP_BULK_PRICE_UPDATE = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Import_CLients = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshRappaportRecordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarcodeLayoutControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadLatestVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallLatestVersionOnNextRestartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaseBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnydeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchArabicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortogueseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DanishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndonesianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArabicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchToSubtitleTranslationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrenchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpanishToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DutchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndosianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortugueseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArabicToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RFIDControllerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.T_Clock_Temp = New System.Windows.Forms.TextBox()
        Me.TIMER_Orders_Counter = New System.Windows.Forms.Timer(Me.components)
        Me.P_Order = New System.Windows.Forms.Panel()
        Me.B_Cash = New System.Windows.Forms.Button()
        Me.T_Cash = New System.Windows.Forms.TextBox()
        Me.L_Cash_Amount = New System.Windows.Forms.Label()
        Me.B_O_Close = New System.Windows.Forms.Button()
        Me.P_O_Delivery = New System.Windows.Forms.Panel()
        Me.BP_CAMERA = New System.Windows.Forms.Button()
        Me.BP_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Image2 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.L_O_D_Delivered_By = New System.Windows.Forms.Label()
        Me.L_O_D_Delivery_Time = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_O_D_Notes = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_O_D_Delivered_To = New System.Windows.Forms.TextBox()
        Me.L_O_Delivery_Status = New System.Windows.Forms.Label()
        Me.L_O_Total = New System.Windows.Forms.Label()
        Me.L_O_Type = New System.Windows.Forms.Label()
        Me.L_O_Balance = New System.Windows.Forms.Label()
        Me.L_O_Status = New System.Windows.Forms.Label()
        Me.L_O_Client = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_O_Number = New System.Windows.Forms.TextBox()
        Me.Kitco_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.L_Soft_Name = New System.Windows.Forms.Label()
        Me.P_Main = New System.Windows.Forms.Panel()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.P_Cost_Price = New System.Windows.Forms.Panel()
        Me.T_Cost_Price_Sec = New System.Windows.Forms.TextBox()
        Me.L_Cost_Price_Sec = New System.Windows.Forms.Label()
        Me.T_Selling_Price_Sec = New System.Windows.Forms.TextBox()
        Me.L_Selling_Price_Sec = New System.Windows.Forms.Label()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_S_EXT_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Cost_Price = New System.Windows.Forms.TextBox()
        Me.L_Cost_Price_Main = New System.Windows.Forms.Label()
        Me.B_PRINT_DATA_SHEET = New System.Windows.Forms.Button()
        Me.T_DETAILS = New System.Windows.Forms.TextBox()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.L_PRICE_VALIDITY = New System.Windows.Forms.Label()
        Me.T_Check_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BP_utton2 = New System.Windows.Forms.Button()
        Me.BP_utton1 = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Warehouse = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_CLR = New System.Windows.Forms.Button()
        Me.T_Selling_Price = New System.Windows.Forms.TextBox()
        Me.L_Selling_Price_Main = New System.Windows.Forms.Label()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.P_Check_Status = New System.Windows.Forms.Panel()
        Me.L_New_Orders = New System.Windows.Forms.Label()
        Me.L_Anniversary = New System.Windows.Forms.Label()
        Me.L_Scheduled_Messages = New System.Windows.Forms.Label()
        Me.B_Main_Detailed_Search = New System.Windows.Forms.Button()
        Me.BP_Object_Detection = New System.Windows.Forms.Button()
        Me.L_Payment_Reminders = New System.Windows.Forms.Label()
        Me.L_Birthday = New System.Windows.Forms.Label()
        Me.L_Connection = New System.Windows.Forms.Label()
        Me.L_Pending_SMS = New System.Windows.Forms.Label()
        Me.L_Open_Orders = New System.Windows.Forms.Label()
        Me.T_CLOCK = New System.Windows.Forms.TextBox()
        Me.B_Check_Selling_Price = New System.Windows.Forms.Button()
        Me.B_Chec_Order_Status = New System.Windows.Forms.Button()
        Me.BP_Refresh = New System.Windows.Forms.Button()
        Me.B_Check_Status = New System.Windows.Forms.Button()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.B_Manufacturing = New System.Windows.Forms.Button()
        Me.B_Special_Orders_Reports = New System.Windows.Forms.Button()
        Me.B_Special_Orders_Management = New System.Windows.Forms.Button()
        Me.B_Settings = New System.Windows.Forms.Button()
        Me.B_Polish = New System.Windows.Forms.Button()
        Me.B_Polish_Pending_Orders = New System.Windows.Forms.Button()
        Me.B_Factory_Operations = New System.Windows.Forms.Button()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.B_Expense = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Online_Orders = New System.Windows.Forms.Button()
        Me.B_Other_Operations = New System.Windows.Forms.Button()
        Me.B_Remodels = New System.Windows.Forms.Button()
        Me.B_Gold_Purchase = New System.Windows.Forms.Button()
        Me.B_Production_Orders = New System.Windows.Forms.Button()
        Me.B_Repair_Orders = New System.Windows.Forms.Button()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.B_WHOLESALES_RV = New System.Windows.Forms.Button()
        Me.B_Expense_Payment_Voucher = New System.Windows.Forms.Button()
        Me.B_Supplier_Payment_Voucher = New System.Windows.Forms.Button()
        Me.B_Client_Payment_Voucher = New System.Windows.Forms.Button()
        Me.B_Client_Receipt_Voucher = New System.Windows.Forms.Button()
        Me.B_Cash_Management = New System.Windows.Forms.Button()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.B_Consignment_Actions = New System.Windows.Forms.Button()
        Me.B_Sales_Open_Orders = New System.Windows.Forms.Button()
        Me.B_Consignment_Open = New System.Windows.Forms.Button()
        Me.B_Sales_New = New System.Windows.Forms.Button()
        Me.B_Consignment_New = New System.Windows.Forms.Button()
        Me.B_Sales_Orders = New System.Windows.Forms.Button()
        Me.B_SALES_SIMULATION = New System.Windows.Forms.Button()
        Me.B_Sales_Return = New System.Windows.Forms.Button()
        Me.ImageTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Ad = New System.Windows.Forms.TextBox()
        Me.PB_Ads = New System.Windows.Forms.PictureBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.P_Main_Image = New System.Windows.Forms.PictureBox()
        Me.PB_Kitco = New System.Windows.Forms.PictureBox()
        Me.B_LAYAWAY_MANAGEMENT = New System.Windows.Forms.Button()
        Me.BP_360 = New System.Windows.Forms.Button()
        Me.B_WholeSale = New System.Windows.Forms.Button()
        Me.BP_Dashboard = New System.Windows.Forms.Button()
        Me.B_Daily_Transactions = New System.Windows.Forms.Button()
        Me.BP_Finger_Print = New System.Windows.Forms.Button()
        Me.PB_Kitco_Gold = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.L_360 = New System.Windows.Forms.Label()
        Me.L_Face_Attendance = New System.Windows.Forms.Label()
        Me.L_My_Dashboard = New System.Windows.Forms.Label()
        Me.L_PostIt = New System.Windows.Forms.Label()
        Me.CB_Template = New System.Windows.Forms.ComboBox()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.P_Order.SuspendLayout()
        Me.P_O_Delivery.SuspendLayout()
        CType(Me.PB_Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Main.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P_Cost_Price.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Check_Status.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PB_Ads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P_Main_Image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Kitco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Kitco_Gold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_File_Menu, Me.MI_Tools, Me.MI_Setup, Me.MI_Accounts, Me.MI_Daily_Management, Me.MI_Operations, Me.MI_Special_Access, Me.MI_Reports, Me.MI_SMS_EMAIL, Me.MI_HELP})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1314, 34)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MI_File_Menu
        '
        Me.MI_File_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_New_User, Me.MI_User_Maintenance, Me.ProfilesManagementToolStripMenuItem, Me.MI_Change_Password, Me.SwitchUserToolStripMenuItem, Me.LogOutToolStripMenuItem})
        Me.MI_File_Menu.Image = CType(resources.GetObject("MI_File_Menu.Image"), System.Drawing.Image)
        Me.MI_File_Menu.Name = "MI_File_Menu"
        Me.MI_File_Menu.Size = New System.Drawing.Size(79, 30)
        Me.MI_File_Menu.Text = "File"
        '
        'MI_New_User
        '
        Me.MI_New_User.Name = "MI_New_User"
        Me.MI_New_User.Size = New System.Drawing.Size(376, 30)
        Me.MI_New_User.Text = "New User / Employee"
        '
        'MI_User_Maintenance
        '
        Me.MI_User_Maintenance.Name = "MI_User_Maintenance"
        Me.MI_User_Maintenance.Size = New System.Drawing.Size(376, 30)
        Me.MI_User_Maintenance.Text = "User / Employee Maintenance"
        '
        'ProfilesManagementToolStripMenuItem
        '
        Me.ProfilesManagementToolStripMenuItem.Name = "ProfilesManagementToolStripMenuItem"
        Me.ProfilesManagementToolStripMenuItem.Size = New System.Drawing.Size(376, 30)
        Me.ProfilesManagementToolStripMenuItem.Text = "Profiles Management"
        '
        'MI_Change_Password
        '
        Me.MI_Change_Password.Name = "MI_Change_Password"
        Me.MI_Change_Password.Size = New System.Drawing.Size(376, 30)
        Me.MI_Change_Password.Text = "Change Password"
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(376, 30)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(376, 30)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        '
        'MI_Tools
        '
        Me.MI_Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculatorToolStripMenuItem, Me.NotePadToolStripMenuItem, Me.ToolStripSeparator25, Me.MI_Tools_ExchangeRatesToolStripMenuItem, Me.PrintBarcodeReturnToolStripMenuItem, Me.ToolStripSeparator52, Me.MI_Tools_Clients, Me.MI_Tools_Invent_Transfer, Me.MI_Tools_Inv_Report_Sales_Team, Me.MI_Gold_Purchase_Report, Me.MI_Tools_Sales_Report_Sales_Team, Me.MI_Tools_Repairs_Report, Me.MI_Tools_Funds, Me.MI_Tools_Funds_Report, Me.MI_Tools_Funds_Statement_Report, Me.ToolStripSeparator40, Me.MI_Tools_Inv_Barcode_Reprint, Me.PrintNameOnTagToolStripMenuItem, Me.MI_Tools_Inventory_Validation, Me.PrintNoteToolStripMenuItem})
        Me.MI_Tools.Image = CType(resources.GetObject("MI_Tools.Image"), System.Drawing.Image)
        Me.MI_Tools.Name = "MI_Tools"
        Me.MI_Tools.Size = New System.Drawing.Size(96, 30)
        Me.MI_Tools.Text = "Tools"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.CalculatorToolStripMenuItem.Text = "Calculator"
        '
        'NotePadToolStripMenuItem
        '
        Me.NotePadToolStripMenuItem.Name = "NotePadToolStripMenuItem"
        Me.NotePadToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.NotePadToolStripMenuItem.Text = "NotePad"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(394, 6)
        '
        'MI_Tools_ExchangeRatesToolStripMenuItem
        '
        Me.MI_Tools_ExchangeRatesToolStripMenuItem.Name = "MI_Tools_ExchangeRatesToolStripMenuItem"
        Me.MI_Tools_ExchangeRatesToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_ExchangeRatesToolStripMenuItem.Text = "Exchange Rates"
        '
        'PrintBarcodeReturnToolStripMenuItem
        '
        Me.PrintBarcodeReturnToolStripMenuItem.Name = "PrintBarcodeReturnToolStripMenuItem"
        Me.PrintBarcodeReturnToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.PrintBarcodeReturnToolStripMenuItem.Text = "Print Barcode Return"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(394, 6)
        '
        'MI_Tools_Clients
        '
        Me.MI_Tools_Clients.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientStatementToolStripMenuItem1})
        Me.MI_Tools_Clients.Name = "MI_Tools_Clients"
        Me.MI_Tools_Clients.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Clients.Text = "Clients"
        Me.MI_Tools_Clients.Visible = False
        '
        'ClientStatementToolStripMenuItem1
        '
        Me.ClientStatementToolStripMenuItem1.Name = "ClientStatementToolStripMenuItem1"
        Me.ClientStatementToolStripMenuItem1.Size = New System.Drawing.Size(246, 30)
        Me.ClientStatementToolStripMenuItem1.Text = "Client Statement"
        '
        'MI_Tools_Invent_Transfer
        '
        Me.MI_Tools_Invent_Transfer.Name = "MI_Tools_Invent_Transfer"
        Me.MI_Tools_Invent_Transfer.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Invent_Transfer.Text = "Inventory Transfer Reception"
        '
        'MI_Tools_Inv_Report_Sales_Team
        '
        Me.MI_Tools_Inv_Report_Sales_Team.Name = "MI_Tools_Inv_Report_Sales_Team"
        Me.MI_Tools_Inv_Report_Sales_Team.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Inv_Report_Sales_Team.Text = "Inventory Report for Sales Team"
        '
        'MI_Gold_Purchase_Report
        '
        Me.MI_Gold_Purchase_Report.Name = "MI_Gold_Purchase_Report"
        Me.MI_Gold_Purchase_Report.Size = New System.Drawing.Size(397, 30)
        Me.MI_Gold_Purchase_Report.Text = "Gold Purchase Report"
        '
        'MI_Tools_Sales_Report_Sales_Team
        '
        Me.MI_Tools_Sales_Report_Sales_Team.Name = "MI_Tools_Sales_Report_Sales_Team"
        Me.MI_Tools_Sales_Report_Sales_Team.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Sales_Report_Sales_Team.Text = "Sales Report For Sales Team"
        '
        'MI_Tools_Repairs_Report
        '
        Me.MI_Tools_Repairs_Report.Name = "MI_Tools_Repairs_Report"
        Me.MI_Tools_Repairs_Report.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Repairs_Report.Text = "Repairs Report"
        '
        'MI_Tools_Funds
        '
        Me.MI_Tools_Funds.Name = "MI_Tools_Funds"
        Me.MI_Tools_Funds.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Funds.Text = "Funds"
        '
        'MI_Tools_Funds_Report
        '
        Me.MI_Tools_Funds_Report.Name = "MI_Tools_Funds_Report"
        Me.MI_Tools_Funds_Report.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Funds_Report.Text = "Funds Statement"
        '
        'MI_Tools_Funds_Statement_Report
        '
        Me.MI_Tools_Funds_Statement_Report.Name = "MI_Tools_Funds_Statement_Report"
        Me.MI_Tools_Funds_Statement_Report.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Funds_Statement_Report.Text = "Warehouse Funds Statement"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(394, 6)
        '
        'MI_Tools_Inv_Barcode_Reprint
        '
        Me.MI_Tools_Inv_Barcode_Reprint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldToolStripMenuItem, Me.DiamondToolStripMenuItem})
        Me.MI_Tools_Inv_Barcode_Reprint.Name = "MI_Tools_Inv_Barcode_Reprint"
        Me.MI_Tools_Inv_Barcode_Reprint.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Inv_Barcode_Reprint.Text = "Inventory Barcode Reprint"
        '
        'GoldToolStripMenuItem
        '
        Me.GoldToolStripMenuItem.Name = "GoldToolStripMenuItem"
        Me.GoldToolStripMenuItem.Size = New System.Drawing.Size(172, 30)
        Me.GoldToolStripMenuItem.Text = "Gold"
        '
        'DiamondToolStripMenuItem
        '
        Me.DiamondToolStripMenuItem.Name = "DiamondToolStripMenuItem"
        Me.DiamondToolStripMenuItem.Size = New System.Drawing.Size(172, 30)
        Me.DiamondToolStripMenuItem.Text = "Diamond"
        '
        'PrintNameOnTagToolStripMenuItem
        '
        Me.PrintNameOnTagToolStripMenuItem.Name = "PrintNameOnTagToolStripMenuItem"
        Me.PrintNameOnTagToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.PrintNameOnTagToolStripMenuItem.Text = "Print on Tag"
        '
        'MI_Tools_Inventory_Validation
        '
        Me.MI_Tools_Inventory_Validation.Name = "MI_Tools_Inventory_Validation"
        Me.MI_Tools_Inventory_Validation.Size = New System.Drawing.Size(397, 30)
        Me.MI_Tools_Inventory_Validation.Text = "Inventory Validation"
        Me.MI_Tools_Inventory_Validation.Visible = False
        '
        'PrintNoteToolStripMenuItem
        '
        Me.PrintNoteToolStripMenuItem.Name = "PrintNoteToolStripMenuItem"
        Me.PrintNoteToolStripMenuItem.Size = New System.Drawing.Size(397, 30)
        Me.PrintNoteToolStripMenuItem.Text = "Print Note"
        '
        'MI_Setup
        '
        Me.MI_Setup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DailyRatesToolStripMenuItem, Me.MI_SETUP_Tax_Exchange_Rate, Me.MI_Setup_Funds, Me.ToolStripSeparator11, Me.ToolStripMenuItem1, Me.SalesSourceToolStripMenuItem, Me.ToolStripSeparator13, Me.StoneNameToolStripMenuItem, Me.ProductsToolStripMenuItem, Me.TypeOfServiceToolStripMenuItem, Me.ProductionLossTypeToolStripMenuItem, Me.ExpenseTypeToolStripMenuItem, Me.ToolStripMenuItem3, Me.MI_Services, Me.ToolStripSeparator14, Me.BanksToolStripMenuItem, Me.CardTypesToolStripMenuItem, Me.ToolStripSeparator22, Me.PrintersSetupToolStripMenuItem, Me.ClientCountryMappingToolStripMenuItem, Me.SetupClientGroupsToolStripMenuItem, Me.InvoiceDisplayFieldsToolStripMenuItem, Me.RevenueShareListingToolStripMenuItem, Me.EmailManagementToolStripMenuItem, Me.ToolStripSeparator32, Me.MI_Setup_Polish, Me.MI_Setup_Settings, Me.ManufacturingToolStripMenuItem, Me.ToolStripSeparator41, Me.MI_Setup_Payroll_Type, Me.OnlineStatusMapToolStripMenuItem, Me.MI_SETUP_QUOTE, Me.MI_Setup_Sales_Simulation})
        Me.MI_Setup.Image = CType(resources.GetObject("MI_Setup.Image"), System.Drawing.Image)
        Me.MI_Setup.Name = "MI_Setup"
        Me.MI_Setup.Size = New System.Drawing.Size(101, 30)
        Me.MI_Setup.Text = "Setup"
        '
        'DailyRatesToolStripMenuItem
        '
        Me.DailyRatesToolStripMenuItem.Name = "DailyRatesToolStripMenuItem"
        Me.DailyRatesToolStripMenuItem.Size = New System.Drawing.Size(458, 30)
        Me.DailyRatesToolStripMenuItem.Text = "Exchange Rates"
        '
        'MI_SETUP_Tax_Exchange_Rate
        '
        Me.MI_SETUP_Tax_Exchange_Rate.Name = "MI_SETUP_Tax_Exchange_Rate"
        Me.MI_SETUP_Tax_Exchange_Rate.Size = New System.Drawing.Size(458, 30)
        Me.MI_SETUP_Tax_Exchange_Rate.Text = "TAX Exchange Rate"
        '
        'MI_Setup_Funds
        '
        Me.MI_Setup_Funds.Name = "MI_Setup_Funds"
        Me.MI_Setup_Funds.Size = New System.Drawing.Size(458, 30)
        Me.MI_Setup_Funds.Text = "Funds"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(455, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CategoryToolStripMenuItem, Me.ColorToolStripMenuItem, Me.SizeToolStripMenuItem, Me.CollectionToolStripMenuItem, Me.CountryOriginToolStripMenuItem, Me.BrandToolStripMenuItem, Me.LocationToolStripMenuItem, Me.ItemGroupToolStripMenuItem, Me.PriceRangesToolStripMenuItem, Me.CategoryExcludeListToolStripMenuItem, Me.ToolStripSeparator46, Me.DiamondsStonesPrefixToolStripMenuItem, Me.StonesColorToolStripMenuItem, Me.StonesClarityToolStripMenuItem, Me.StonesCutToolStripMenuItem, Me.StonesTreatmentToolStripMenuItem, Me.ToolStripSeparator45, Me.MI_Setup_Inventory_Attributes_Stock_Type_Defaults, Me.AppraisalValuationRemarksToolStripMenuItem, Me.AppraisalDetailsTemplateToolStripMenuItem, Me.ItemListManagementToolStripMenuItem, Me.MI_Setup_Other1, Me.MI_Setup_Other2, Me.MI_Setup_Other3})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(458, 30)
        Me.ToolStripMenuItem1.Text = "Inventory Attributes"
        '
        'CategoryToolStripMenuItem
        '
        Me.CategoryToolStripMenuItem.Name = "CategoryToolStripMenuItem"
        Me.CategoryToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        Me.CategoryToolStripMenuItem.Text = "Category"
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        Me.ColorToolStripMenuItem.Text = "Color"
        '
        'SizeToolStripMenuItem
        '
        Me.SizeToolStripMenuItem.Name = "SizeToolStripMenuItem"
        Me.SizeToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        Me.SizeToolStripMenuItem.Text = "Size"
        '
        'CollectionToolStripMenuItem
        '
        Me.CollectionToolStripMenuItem.Name = "CollectionToolStripMenuItem"
        Me.CollectionToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        Me.CollectionToolStripMenuItem.Text = "Collection"
        '
        'CountryOriginToolStripMenuItem
        '
        Me.CountryOriginToolStripMenuItem.Name = "CountryOriginToolStripMenuItem"
        Me.CountryOriginToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        Me.CountryOriginToolStripMenuItem.Text = "Country Origin"
        '
        'BrandToolStripMenuItem
        '
        Me.BrandToolStripMenuItem.Name = "BrandToolStripMenuItem"
        Me.BrandToolStripMenuItem.Size = New System.Drawing.Size(384, 30)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
