Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents B_Sales_New As Button
    Friend WithEvents B_Sales_Open_Orders As Button
    Friend WithEvents B_Sales_Return As Button
    Friend WithEvents B_SALES_SIMULATION As Button
    Friend WithEvents B_Consignment_New As Button
    Friend WithEvents B_Consignment_Open As Button
    Friend WithEvents B_Consignment_Actions As Button
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents LoyaltyPointsAdjustmentToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Change_Date_Time As ToolStripMenuItem
    Friend WithEvents CategoryExcludeListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents B_Expense As Button
    Friend WithEvents ItemListManagementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MI_Tools_Funds As ToolStripMenuItem
    Friend WithEvents ExportInventoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportInventoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents T_Cost_Price_Sec As TextBox
    Friend WithEvents L_Cost_Price_Sec As Label
    Friend WithEvents T_Selling_Price_Sec As TextBox
    Friend WithEvents L_Selling_Price_Sec As Label
    Friend WithEvents PortogueseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AppraisalDetailsTemplateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EmployeeWorkLoggingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RevenueShareListingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PriceChangeHistoryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GoldFixingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents L_Scheduled_Messages As Label
    Friend WithEvents SwitchToSubtitleTranslationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SpanishToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ItalianToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DutchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndosianToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PortugueseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ArabicToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator54 As ToolStripSeparator
    Friend WithEvents InventoryValidationArchiveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TransferGemsBetweenParcelsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RFIDInventoryValidationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator55 As ToolStripSeparator
    Friend WithEvents MI_Setup_Other1 As ToolStripMenuItem
    Friend WithEvents MI_Setup_Other2 As ToolStripMenuItem
End Class
