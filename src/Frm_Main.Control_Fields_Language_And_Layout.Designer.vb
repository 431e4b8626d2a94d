Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents MI_Gold_Purchase_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Reports_Management_Online_Orders As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents B_WHOLESALES_RV As System.Windows.Forms.Button
    Friend WithEvents CountryOriginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StonesCutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Reports_Sales_Archive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MI_Tools_Repairs_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Funds_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MI_Tools_Funds_Statement_Report As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_S_EXT_NUMBER As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GoldDismantlingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SendEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseFromSupplierDynamicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllClientsStatementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SwitchArabicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrenchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpanishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArabicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminLayoutCustomizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents L_360 As Label
    Friend WithEvents L_Face_Attendance As Label
    Friend WithEvents L_My_Dashboard As Label
    Friend WithEvents L_PostIt As Label
    Friend WithEvents CB_Template As ComboBox
    Friend WithEvents PriceRangesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents T_Discount As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BrandToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItalianToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DanishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IndonesianToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ItemGroupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InventoryGoldReplacementToolStripMenuItem As ToolStripMenuItem

    Friend WithEvents ToolStripSeparator31 As ToolStripSeparator

    Friend WithEvents AlloySetupToolStripMenuItem As ToolStripMenuItem
End Class
