' Field declarations for a gem inventory maintenance form, kept in a designer-generated partial
' class. The form's controls are declared WithEvents, and the class also holds SQL Server access
' objects, string-typed entry and balance values, and image cropping state that any member of the
' class can share.
Imports System.Data.SqlClient

Imports System.IO
Imports DevExpress.Utils.CommonDialogs.Internal


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, methods can bind to their events with
    ''' Handles clauses, and assigning a new control to a field moves those handlers to that
    ''' control.
    ''' </summary>
    Friend WithEvents T_REMARKS As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CB_Parcel As CheckBox
    Friend WithEvents Button3 As Button
    Friend WithEvents CB_Hide_Price_On_Label As CheckBox
    Friend WithEvents CB_Hide_CARAT As CheckBox
    Friend WithEvents CB_Print_Template2 As CheckBox
    Friend WithEvents CB_LASER As CheckBox
    Friend WithEvents T_TABLE_PERCENTAGE As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_TD_PERCENTAGE As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents CB_Brand As ComboBox
    Friend WithEvents Label73 As Label
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents T_S_Certificate_Number As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents B_Cancel_Crop As Button
    Friend WithEvents B_CROP As Button
    Friend WithEvents B_Save_Crop As Button
    Friend WithEvents CB_Origin As ComboBox
    Friend WithEvents L_Origin As Label
    Friend WithEvents CB_S_Origin As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents CB_Stone_Treatment As ComboBox
    Friend WithEvents Label41 As Label
    Friend WithEvents CB_S_Stone_Treatment As ComboBox
    Friend WithEvents Label39 As Label

    '*************SQL Server*************
    Dim sql As String
    ''' <summary>
    ''' These are form-level fields, so every method of the class that uses them works on the same
    ''' connection, command and adapter objects.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    '************************************
    Public S_ID As String
    Public S_CT_ID As String
    Public CT_ID As String
    Public Prefix As String
    Public POD_ID As String
    Public Monture_Directory As String
    Dim Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String

    ''' <summary>
    ''' Balances and prices are held as String, so arithmetic on them needs a numeric conversion
    ''' first.
    ''' </summary>
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
    Dim Pruchase_Price_Carat_After_Discount As String
    Dim Selling_Price_Carat_After_Discount As String

    Public Laser As String
    Public Parcel As String
    Public Directory As String
    Public File_Name As String
    Public Inventory_ID As String

    Public Supplier_USD As String
    Public Supplier_Gold As String
    Public NoStones_Flag As String

    Dim Row_Position As Integer

    Dim CT_Original As String
    Dim Stones_Qty_Original As String
    Dim Price As String
    Dim Total_Selling_Price_CT As String
    Dim Purchase_Price_Carat As String
    ''' <summary>
    ''' A SqlTransaction is tied to the connection that began it, and each command run under it must
    ''' have this object set as its Transaction.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction


    ' Variables for image cropping
    Public cropRect As Rectangle
    Public startPoint As Point
    Public originalImage As Image



End Class
