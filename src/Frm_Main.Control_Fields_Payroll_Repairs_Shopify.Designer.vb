Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MI_Operations_Payroll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Special_Access As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprocessPendingSMSToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventoryValidationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuppliersToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseFromSupplierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewPaymentVoucherToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferFromSupplierToSupplierToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprintPVToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepairsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventoryValidationResetToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValidationToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemainingItemsReportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventorySanityCheckingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewExpensesEntryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensePaymentVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RePrintPVToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MI_Setup_Payroll_Type As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Inventory_Validation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturingOrdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_HELP_BULK_PRICE_UPDATE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewRappaportLiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineStatusMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Production0ServiceDetailsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RepairsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepairOrderSupplierTrackingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepairOrderServicesDetailsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDeletedInventoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Operations_Shopify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Website_Import_Sales_From_Website As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageSoldItemsInShopifyNotInInventoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GemsInventoryAuditLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoiceDisplayFieldsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShopifySalesViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientCountryMappingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
