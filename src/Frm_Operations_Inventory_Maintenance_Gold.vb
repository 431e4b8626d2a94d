' Holds the designer-declared controls and the form-level state of an inventory maintenance form,
' including SQL Server connection, command, adapter and transaction objects, prior and current
' balance values kept as strings, and image-crop tracking fields. Because the class is Partial,
' these members are shared with every other part of it, so any of its methods may read or
' overwrite them.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.Security.Policy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Inventory_Maintenance_Gold
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets methods of this class bind to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents CB_LOCATION As ComboBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CB_Origin As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents T_Weight_MAX As TextBox
    Friend WithEvents CB_Weight_Range As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Weight_MIN As TextBox
    Friend WithEvents CB_Brand As ComboBox
    Friend WithEvents Label73 As Label
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents Label39 As Label
    Friend WithEvents CB_Update_All_Warehouses As CheckBox
    Friend WithEvents CB_Label2 As CheckBox
    Friend WithEvents B_Cancel_Crop As Button
    Friend WithEvents B_CROP As Button
    Friend WithEvents B_Save_Crop As Button
    Friend WithEvents T_Other4 As TextBox
    Friend WithEvents L_Other4 As Label
    Friend WithEvents T_Other3 As TextBox
    Friend WithEvents L_Other3 As Label
    Friend WithEvents CB_Other2 As ComboBox
    Friend WithEvents L_Other2 As Label
    Friend WithEvents CB_Other1 As ComboBox
    Friend WithEvents L_Other1 As Label

    Dim sql As String       'To save SQL command or statement
    Dim con As SqlClient.SqlConnection      'To communicate with Data Source
    Dim cmd As SqlClient.SqlCommand         'To execute SQL statement
    Dim adp As SqlClient.SqlDataAdapter     ' fill an adapter
    ''' <summary>
    ''' These fields are Public, so code outside the form can set or read them; like the other
    ''' amounts here they are strings and need converting before any arithmetic.
    ''' </summary>
    Public SS_ID, Qty_Old, Labor_Cost_Price_Usd_Old, Gold_Old, Loss_old As String
    Public PO_ID, S_ID, S_ID_New, S_CT_ID, CT_ID, SC_ID, Prefix, POD_ID As String
    Public PO_Directory, Monture_Directory As String
    Public Balance_Before_New, Balance_Before_Gold_New, Balance_Before_USD, Balance_After_USD, Balance_Before_Gold, Balance_After_Gold As String
    Dim A_ID, A_Date, Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
    Dim Pruchase_Price_Carat_After_Discount As String
    Dim Selling_Price_Carat_After_Discount As String
    Dim Barcode As String
    Dim Labor_Cost_Price_Fixed As String
    Dim Labor_Selling_Price_Fixed As String
    Dim Inventory_ID As String
    Dim Supplier_USD As String
    Dim Supplier_Gold As String
    Dim Total_Cost_995 As String

    Dim Row_Position As Integer
    Dim Line1 As String
    Public Directory As String
    Public File_Name As String
    ''' <summary>
    ''' Without WithEvents, any event handling on this dialog needs AddHandler, and the field stays
    ''' Nothing until assigned.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' Kept at class level so one transaction can span commands issued from different methods.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction
    Dim Transaction_Failed As String
    ''' <summary>
    ''' Until set, cropRect is an empty Rectangle, startPoint is (0, 0), both flags are False and
    ''' originalImage is Nothing.
    ''' </summary>
    Public cropRect As Rectangle
    Public isDragging As Boolean
    Public startPoint As Point
    Public isCropMode As Boolean
    Public originalImage As Image

End Class
