Partial Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    Friend WithEvents B_Barcode_Label_Diamond As System.Windows.Forms.Button
    Friend WithEvents T_Barcode_Label_Diamond As System.Windows.Forms.TextBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents B_Barcode_Label_Stone As System.Windows.Forms.Button
    Friend WithEvents T_Barcode_Label_Stone As System.Windows.Forms.TextBox
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents B_Barcode_Label As System.Windows.Forms.Button
    Friend WithEvents T_Barcode_Label As System.Windows.Forms.TextBox
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label207 As Label
    Friend WithEvents TG_Print_Double_Invoice As Toggle
    Friend WithEvents B_Repair_Order_Directory As Button
    Friend WithEvents T_Repair_Order_Directory As TextBox
    Friend WithEvents Label206 As Label
    Friend WithEvents Label208 As Label
    Friend WithEvents TG_Diamond_PO_Stones_Tag_Show_Prefix As Toggle
    Friend WithEvents Button56 As Button
    Friend WithEvents Button60 As Button
    Friend WithEvents Button61 As Button
    Friend WithEvents Button62 As Button
    Friend WithEvents Button63 As Button
    Friend WithEvents B_Browse As Button
    Friend WithEvents T_Directory As TextBox
    Friend WithEvents Button64 As Button
    Friend WithEvents Button65 As Button
    Friend WithEvents Button66 As Button
    Friend WithEvents Button67 As Button
    Friend WithEvents Button68 As Button
    Friend WithEvents T_RFID As TextBox
    Friend WithEvents B_RFID As Button
    Friend WithEvents TG_Production_Module3 As Toggle
    Friend WithEvents Label209 As Label
End Class
