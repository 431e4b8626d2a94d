Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuDetailsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RepairServicesSupplierMappingToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ProductionLossTypeToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ProductionDescriptionToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ProductionServicesSupplierMappingToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents B_Print_Barcode As Button
    Friend WithEvents InstallLatestVersionOnNextRestartToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator49 As ToolStripSeparator
    Friend WithEvents SalesReturnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RePrintSalesReturnToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_PRINT_DATA_SHEET As Button
    Friend WithEvents MI_Purchase_From_Supplier_Details As ToolStripMenuItem
    Friend WithEvents MI_Reports_Supplier_Purchases_Detailed As ToolStripMenuItem
    Friend WithEvents MI_Setup_Sales_Simulation As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator50 As ToolStripSeparator
    Friend WithEvents MI_Operations_Sales_Sales_Simulation As ToolStripMenuItem
    Friend WithEvents SettingsGoldLaborToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StonesPricesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_LAYAWAY_MANAGEMENT As Button
    Friend WithEvents MI_Inventory_Item_Details As ToolStripMenuItem
    Friend WithEvents PB_Ads As PictureBox
    Friend WithEvents ImageTimer As Timer
    Friend WithEvents Timer2 As Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents T_Ad As TextBox
    Friend WithEvents BP_CAMERA As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Image2 As PictureBox
    Friend WithEvents P_Main_Image As PictureBox
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents AnydeskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WebsiteProductListingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator51 As ToolStripSeparator
    Friend WithEvents GemsInventoryValidationResetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GemsValidationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GemsRemainingItemsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_SETUP_Tax_Exchange_Rate As ToolStripMenuItem
    Friend WithEvents GemsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoldProductionDispatchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_Online_Orders As Button
    Friend WithEvents MI_Tools_Sales_Report_Sales_Team As ToolStripMenuItem
    Friend WithEvents T_Cost_Price As TextBox
    Friend WithEvents L_Cost_Price_Main As Label
End Class
