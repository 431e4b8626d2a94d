Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MI_Operations_Quotation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewQuotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RePrintQuotationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuotationOpenOrdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuotationActionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionLossTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetItemsMappingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDeleteSalesOrdersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Services As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeaderOfServicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiamondsStonesPrefixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarcodeLayoutControlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailLoggingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Reports_Reconciliation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_New_Inv_Gold_Predefined_Price As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Inv_Maintenance_Gold_Predefined_Price As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_SETUP_QUOTE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuoteLine1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuoteLine2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BP_Refresh As Button
    Friend WithEvents EmployeesToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents InventoryTrendToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Special_Access_Reports As ToolStripMenuItem
    Friend WithEvents SupplierStatementToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents WarehouseFundStatementEvbeLiaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SupplierPurchasesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoldPurchaseFromClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InventoryReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InventoryAuditLogToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DownloadLatestVersionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Setup_Inventory_Attributes_Stock_Type_Defaults As ToolStripMenuItem
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Warehouse As TextBox
    Friend WithEvents Label2 As Label
End Class
