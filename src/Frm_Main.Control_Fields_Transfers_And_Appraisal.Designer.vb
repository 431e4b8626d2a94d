Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents BP_utton2 As Button
    Friend WithEvents BP_utton1 As Button
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents MI_Inventory_Transfers As ToolStripMenuItem
    Friend WithEvents MI_Inventory_Transfers_Transfer_Between_Warehouses As ToolStripMenuItem
    Friend WithEvents TransferReceptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TransferLogsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReprintReviewRdersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportAllTransactionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As ToolStripSeparator
    Friend WithEvents StonesColorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents StonesClarityToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As ToolStripSeparator
    Friend WithEvents ResetClientAccountBalanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DatabaseBackupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BP_Object_Detection As Button
    Friend WithEvents MI_Appraisal As ToolStripMenuItem
    Friend WithEvents T_Cash As TextBox
    Friend WithEvents L_Cash_Amount As Label
    Friend WithEvents AppraisalValuationRemarksToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BP_360 As Button
    Friend WithEvents T_DETAILS As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents AppraisalValuationsReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewReturnOrderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenReturnOrderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Tools_Invent_Transfer As ToolStripMenuItem
    Friend WithEvents MI_Tools_ExchangeRatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ProfilesManagementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_Main_Detailed_Search As Button
    Friend WithEvents MI_Admin_Portal As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As ToolStripSeparator
    Friend WithEvents MI_Inventory_Transfers_TransferWeightBetweenBulkGoldItemsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As ToolStripSeparator
    Friend WithEvents TransferMoneyBetweenClientsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As ToolStripSeparator
    Friend WithEvents MI_Inventory_TransferGemsBetweenWarehouseBranchesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents T_Check_Selling_Price As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents L_PRICE_VALIDITY As Label
    Friend WithEvents TypeOfServiceToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents MenuHeadersToolStripMenuItem As ToolStripMenuItem
End Class
