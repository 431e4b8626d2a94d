<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Supplier_Payment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents P_Cheque As Panel
    Friend WithEvents DTP_Cash_Date As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Bank As ComboBox
    Friend WithEvents L_Cheque As Label
    Friend WithEvents T_ChequeNum As TextBox
    Friend WithEvents L_Bank As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents T_Total_USD As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents T_Account_USD As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents DG_PMT As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents P1 As Panel
    Friend WithEvents L_Main_Currency As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents T_AMOUNT_usd As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents RB_Cheque As RadioButton
    Friend WithEvents RB_Cash As RadioButton
    Friend WithEvents Label7 As Label
    Friend WithEvents T_NAME As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Receipt_Number As TextBox
    Friend WithEvents L_Balance_USD As Label
    Friend WithEvents L_Secondary_Currency As Label
    Friend WithEvents T_Amount_LBP As TextBox
    Friend WithEvents T_Account_Gold As TextBox
    Friend WithEvents L_Balance_Gold As Label
    Friend WithEvents RB_Gold As RadioButton
    Friend WithEvents P_Gold As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Amount_Gold As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Total_Gold As TextBox
    Friend WithEvents L_T_Gold As Label
    Friend WithEvents RB_Cashier As RadioButton
    Friend WithEvents RB_Safe As RadioButton
    Friend WithEvents GB_Payment_Source As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Gold_Cheque As RadioButton
    Friend WithEvents RB_Gold_Cash As RadioButton
    Friend WithEvents P_Barcode As Panel
    Friend WithEvents L_Amount As Label
    Friend WithEvents L_Source As Label
    Friend WithEvents L_Reference As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_Cheque As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents RB_Bank_Account As RadioButton
    Friend WithEvents P_Bank_Account As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents CB_Account As ComboBox
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents P_Manager As Panel
    Friend WithEvents T_Access_Card As TextBox
    Friend WithEvents L_Access_Card As Label
    Friend WithEvents CB_Manager_Clearance As CheckBox
    Friend WithEvents Label24 As Label
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Total_Bank As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Exchange_Rate As TextBox
    Friend WithEvents L_Exchange_Rate As Label
    Friend WithEvents CB_Print_Receipt As CheckBox
    Friend WithEvents CB_Print_A4 As CheckBox
    Friend WithEvents RB_Money_Gold As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Total_Gold_Remaining As TextBox
    Friend WithEvents T_Total_Remaining As TextBox
End Class
