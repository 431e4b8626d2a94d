' Declares the state of a partial Windows Forms class: control references, one shared set of SQL
' Server connection, command and adapter objects, public string fields that other code can set or
' read, and private strings for balances, prices and flags. All fields are instance-level, so
' every method of the form shares one copy of each.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents CB_Brand As ComboBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents B_Import_GIA As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents B_Import_HRD As Button
    Friend WithEvents B_Import_IGI As Button
    Friend WithEvents LabelPleaseWait As Label
    Friend WithEvents B_Cancel_Crop As Button
    Friend WithEvents B_CROP As Button
    Friend WithEvents B_Save_Crop As Button
    Friend WithEvents CB_Origin As ComboBox
    Friend WithEvents L_Origin As Label
    Friend WithEvents CB_Stone_Treatment As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents BP_Load_Client As Button

    ''' <summary>
    ''' Because these are fields rather than locals, any method that reassigns one replaces what
    ''' another method last stored there.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public C_ID As String
    Public Default_Currency As String
    Public Directory As String
    Public File_Name As String
    Public S_ID As String
    Public CT_ID As String
    Public ST_A_ID As String
    Public POD_ID As String
    Public PO_Directory As String
    Public Stone_Directory As String

    ''' <summary>
    ''' Dates, balances and flags are all typed String, so arithmetic or numeric comparison needs an
    ''' explicit conversion first.
    ''' </summary>
    Dim Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim ST_A_ID_Balance_Before As String
    Dim ST_A_ID_Balance_After As String

    Dim Pruchase_Price_Carat_After_Discount As String
    Dim Selling_Price_Carat_After_Discount As String
    Dim Total_Purchase_Price As String
    Dim Total_Selling_Price As String
    Dim Inventory_ID As String
    Dim Inventory_Ref_Number As String
    Dim Prefix As String
    Dim NoStones_Flag As String
    Dim Sell_Stone_Per_Piece As String
    Public LASER As String
    Public Parcel As String
    Public New_Barcode_Flag As String
    Public New_Barcode As String
    Public Existing_Barcode As String
    Public Existing_Barcode_Flag As String
    Public Existing_CT As String
    Public Existing_ST As String
    ''' <summary>
    ''' While this transaction is pending on its connection, each command run on that connection
    ''' must have it assigned to its Transaction property.
    ''' </summary>
    Dim transaction As SqlTransaction

    ''' <summary>
    ''' Rectangle and Point are value types, so these fields start as empty structures;
    ''' originalImage starts as Nothing until assigned.
    ''' </summary>
    Public cropRect As Rectangle
    Public startPoint As Point
    Public originalImage As Image
End Class
