' Declares part of a Windows Forms class: the controls for item details such as profit increase,
' location, origin, brand, group, four extra fields and image cropping, plus form-level state
' shared by its methods. That state covers SQL objects and a transaction, identifiers and
' directory paths, supplier balances, serial-port flags and a crop selection with its source
' image. Two Win32 imports and two message constants let the form write a Windows profile setting
' and tell every top-level window about the change.
Imports System.ComponentModel
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports AdvancedDataGridView
Imports BCrypt.Net
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Gold_Silver_PO
   Inherits System.Windows.Forms.Form

   'Required by the Windows Form Designer

   Friend WithEvents BP_Import_Item As Button
   Friend WithEvents T_Profit_Increase As TextBox
   Friend WithEvents Label19 As Label
   Friend WithEvents CB_LOCATION As ComboBox
   Friend WithEvents Label22 As Label
   Friend WithEvents CB_Origin As ComboBox
   Friend WithEvents Label21 As Label
   Friend WithEvents CB_Brand As ComboBox
   Friend WithEvents Label23 As Label
   Friend WithEvents CB_Group As ComboBox
   Friend WithEvents Label29 As Label
   Friend WithEvents CB_Inventory As CheckBox
   Friend WithEvents B_Cancel_Crop As Button
   Friend WithEvents B_CROP As Button
   Friend WithEvents B_Save_Crop As Button
   Friend WithEvents CB_Label2 As CheckBox
   Friend WithEvents T_Other4 As TextBox
   Friend WithEvents L_Other4 As Label
   Friend WithEvents T_Other3 As TextBox
   Friend WithEvents L_Other3 As Label
   Friend WithEvents CB_Other2 As ComboBox
   Friend WithEvents L_Other2 As Label
   Friend WithEvents CB_Other1 As ComboBox
   Friend WithEvents L_Other1 As Label

   ''' <summary>
   ''' As fields, one connection, command and adapter are shared by every method of the class that
   ''' uses them, so each holds only what was last assigned.
   ''' </summary>
   Dim sql As String
   Dim con As SqlConnection
   Dim cmd As SqlCommand
   Dim adp As SqlDataAdapter
   Dim Empty_Image As Image

   Public C_ID As String
   Public Other_Stock As String
   Public Default_Currency As String
   Public S_ID As String
   Public SC_ID As String
   Public CT_ID As String
   Public Prefix As String
   Public Category_Prefix As String
   Public POD_ID As String
   Public PO_Directory As String
   Public Monture_Directory As String
   Dim wEIGHT_gOLD, Entry_Date As String
   Dim Save_Flag As String
   Dim Certificate_Flag As String
   ''' <summary>
   ''' Balances are held as strings, so any arithmetic on them must parse them first.
   ''' </summary>
   Dim Supplier_Balance_Before, Supplier_Balance_After, Supplier_Balance_Before_Gold, Supplier_Balance_After_Gold As String
   Public Existing_Barcode As String
   Public Existing_Barcode_Flag As String
   Public Directory As String
   Public File_Name As String
   Public Inventory_ID As String
   Dim buffer As String
   Dim Print_All_Barcode As String
   Dim blOpen_C As Boolean
   Dim blOpen_C1 As Boolean
   Dim blRtsEnabled_C As Boolean
   Dim blRtsEnabled_C1 As Boolean
   Dim COM_PORT As String
   Dim Secondary_Currency_Flag As String
   ''' <summary>
   ''' Being public, this serial port object can be reached from outside the form.
   ''' </summary>
   Public comPort1 As SerialPort
   ''' <summary>
   ''' Rectangle and Point are structures, so the crop selection starts at zero size and origin.
   ''' </summary>
   Public cropRect As Rectangle
   Public startPoint As Point
   Public originalImage As Image ' Store the original image

   ''' <summary>
   ''' The ANSI alias marshals all three strings as ANSI when writing a key under a section of the
   ''' Windows profile.
   ''' </summary>
   Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String,
                                                                                           ByVal lpszKeyName As String,
                                                                                           ByVal lpszString As String) As Long
   ''' <summary>
   ''' Sent with HWND_BROADCAST and WM_WININICHANGE, this call notifies every top-level window of a
   ''' profile change; SendMessage waits until each window has handled it.
   ''' </summary>
   Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr,
                                                                           ByVal wMsg As Integer, ByVal wParam As IntPtr,
                                                                           ByVal lparam As String) As IntPtr

   ''' <summary>
   ''' &amp;HFFFF is 65535 typed as Integer. Win32 reads this handle value as "all top-level
   ''' windows" rather than as one window.
   ''' </summary>
   Const HWND_BROADCAST As Integer = &HFFFF
   Const WM_WININICHANGE As Integer = &H1A
   Dim Total_Labor As String
   Dim Total_Gold As String
   Dim Line1 As String
   Dim Show_Catalog As String
   Dim Fixed_Cost_Price As String
   ''' <summary>
   ''' Commands run under this shared transaction must use the connection it was opened on.
   ''' </summary>
   Dim transaction As SqlTransaction
   ''' <summary>
   ''' All seven price, weight and quantity values are strings and need conversion before any
   ''' calculation.
   ''' </summary>
   Dim Price, Selling_Price_Gram, Current_Weight, Current_Qty, Labor_Multiplier, Labor_Additional, BCODE As String


End Class
