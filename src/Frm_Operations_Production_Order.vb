' Declares the controls and form-level fields for a production order window, and no methods run
' here. Each WithEvents control can be bound to handlers with a Handles clause. The String fields
' start as Nothing until other code assigns them. Balances, weights and totals are kept as text,
' so any arithmetic on them must parse them first. The SqlClient import lets the connection,
' command and adapter fields use short type names.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Production_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring a control WithEvents is what allows a method to attach to its events through a
    ''' Handles clause, and a handler breaks if the control is renamed here alone.
    ''' </summary>
    Friend WithEvents CB_Send_Email As CheckBox
    Friend WithEvents T_P_Equivalent_Platinum As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents P_SMS As Panel
    Friend WithEvents RB_Total_Balance As RadioButton
    Friend WithEvents RB_Pickup As RadioButton
    Friend WithEvents CB_Post_Shopify As CheckBox
    Friend WithEvents CB_Show_Catalog As CheckBox
    Friend WithEvents T_P_Total_Labor_Selling As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_P_Overall_Selling As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Total_Weight As TextBox
    Friend WithEvents Column2 As DataGridViewImageColumn
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Total_Gold_Used As TextBox
    Friend WithEvents B_Back As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents T_Total_CT As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents T_Gold_Weight_Filter As TextBox
    Friend WithEvents B_Print_Prod_Sheet As Button
    Friend WithEvents CB_Supplier_Filter As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CB_Approval_Needed As CheckBox
    Friend WithEvents B_PRINT As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents DG_JOBS As DataGridView
    Friend WithEvents B_UPDATE_STATUS As Button
    Friend WithEvents P_JOB_STATUS As Panel
    Friend WithEvents DataGridViewButtonColumn3 As DataGridViewButtonColumn
    Friend WithEvents CB_STATUS_JOB As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents B_CANCEL As Button
    Friend WithEvents Label35 As Label
    Friend WithEvents T_TOTAL_JOBS_IN_HOURS As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents T_TOTAL_JOB_MINUTES As TextBox
    Friend WithEvents CB_Collection As ComboBox
    Friend WithEvents Label45 As Label
    Friend WithEvents T_WEIGHT_BEFORE As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_WEIGHT_AFTER As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents T_Description_Filter As TextBox

    ''' <summary>
    ''' Three parallel sets of SQL text, connection, command and adapter exist, so up to three
    ''' queries can be prepared at once without overwriting one another's objects.
    ''' </summary>
    Dim sql, sql2, sql3, S_ID_Filter As String
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    ''' <summary>
    ''' These fields are Public, so code outside the form can read or preset them, for example
    ''' before the form is shown.
    ''' </summary>
    Public CT_ID, Revoke_Flag, Bulk_ID, Directory, File_Name, SMS_BODY, C_ID, Mobile, Receiver, S_ID, NOT_NEW, Address, MOF As String
    Public Save_Flag As String
    Dim Current_Status As String
    Dim Created_Counter As String
    Dim Duplicate_Flag As String
    Dim SMS_Total As String
    Dim Entry_Date As String
    ''' <summary>
    ''' The supplier balances are kept as before and after pairs, each split into USD and gold,
    ''' which lets both states of a balance be held at the same time.
    ''' </summary>
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID As String
    Dim P_ID As String
    Dim Prefix_Id, Prefix, Next_Ref As String
    Dim SC_ID As String
    ''' <summary>
    ''' The dialog field is declared without New, so it stays Nothing until an instance is assigned
    ''' to it.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog
    Public Balance_Before_USD As String
    Public Balance_After_USD As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String
    Public Inventory_Directory As String
    Public PO_Directory As String
    Public PO_ID As String

    ''' <summary>
    ''' This auto-implemented property starts as False and, unlike a plain field, can later gain
    ''' logic in its accessors without changing how callers use it.
    ''' </summary>
    Public Property Checked As Boolean
    Dim BARCODE As String
    Dim C_ID_BC, SO_ID_BC As String
    Dim Barcode_Ref_Number As String
    Dim I_ID As String
    Dim Total_Cost_Gold, Extra_Gold_Loss_Revenue, Total_Selling_Gold, Total_Cost_Other, Total_Selling_Other As String
    Dim Total_Cost_Stone, Total_Selling_Stone, Total_Gold, Total_Silver, Total_Platinum As String
    Dim Message_Body As String
    Dim Balance_Before, Balance_After As String
    Dim create_Product As String
    Dim Existing_Ref As String
    Dim Gold_Buying_18K_Real As String
    Dim Gold_Selling_18K As String
    Dim Finish_Flag As String
    Dim Production_Default_Supplier_Name As String
    Dim Production_Default_S_ID As String
    ''' <summary>
    ''' Total_Stones and Row_Num are Integer and start at 0 rather than Nothing, so they can be
    ''' compared or incremented without a null check.
    ''' </summary>
    Public Total_Stones As Integer
    Dim Value_Temp As String
    Dim Post_Status As String
    Dim MyURLLINK As String
    Public Email As String
    Public Show_Prod_Sheet As String
    Dim Row_Num As Integer
    Dim Prod_Loss_Benefit As String
    Dim Final_Weight As String
    Dim Loaded_S_ID, Loaded_Supplier_Name As String
    Public Stock_Type_Gold As String
    Dim Fixed_Selling_Price As String
    Dim Fixed_Cost_Price As String
    Dim Total_Cost_Price As String
    Dim Weight_After18K As String
    Dim Weight_Before As String
    Dim Labor_Cost_Gram As String
    Dim Labor_Cost_Fixed As String
    Dim Silver_Weight As String
    Dim Platinum_Weight As String
    Dim Gold_Weight As String
    Dim Stock_Type As String
    Dim Supplier_Gold As String
    Dim Supplier_USD As String
    ''' <summary>
    ''' These supplier balance fields repeat the before and after pattern under different names from
    ''' the ones declared above, so a maintainer must check which set a given calculation reads and
    ''' writes.
    ''' </summary>
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
End Class
