Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MI_Warehouse_Fund_Statement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Clients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientStatementToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B_Special_Orders_Reports As System.Windows.Forms.Button
    Friend WithEvents MI_Import_Inventory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferBetweenWarehousesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Import_CLients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferToSupplierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InventorySanityCheckingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Setup_Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemDescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Setting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprintSettingOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OrderReturnToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprintOrderReturnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Inventory_Report_For_Sales_Team As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChequesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B_WholeSale As System.Windows.Forms.Button
    Friend WithEvents MI_WholeSale_Transactions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Inv_Report_Sales_Team As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Inv_Barcode_Reprint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiamondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BulkPriceUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulkSMSReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintNameOnTagToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B_Manufacturing As System.Windows.Forms.Button
    Friend WithEvents ManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItemDescriptionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InventoryCatalogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshRappaportRecordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MI_Operations_PaymentReminders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents L_Payment_Reminders As System.Windows.Forms.Label
    Friend WithEvents MI_Operations_SalesPerClientSupplierManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
