' Declares the state of a Windows Forms dialog as one part of a designer-generated partial class.
' It holds controls raised through WithEvents, SQL Server data-access objects, and many string
' fields for identifiers, directories, prices, weights, barcodes and flags. It also holds
' serial-port and image-crop state, plus two Win32 API entry points. Fields declared with Dim are
' private to the class, while Public and Friend members can be read or set from outside it.
Imports System.Data.SqlClient
Imports System.IO

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Microsoft.Web.WebView2
Imports Microsoft.Web.WebView2.Core
Imports Newtonsoft.Json
Imports Seagull.BarTender.Print
Imports System.Drawing.Imaging
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and Friend
    ''' exposes the controls to the rest of the assembly.
    ''' </summary>
    Friend WithEvents CB_LOCATION As ComboBox
    Friend WithEvents L_Location As Label
    Friend WithEvents B_Add_To_Existing As Button
    Friend WithEvents CB_Brand As ComboBox
    Friend WithEvents L_Brand As Label
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents L_Group As Label
    Friend WithEvents T_Price_Per_Gram_18K As TextBox
    Friend WithEvents L_Price_Per_Gram_18K As Label
    Friend WithEvents CB_Print_Data_Sheet As CheckBox
    Friend WithEvents CB_Label2 As CheckBox
    Friend WithEvents B_Cancel_Crop As Button
    Friend WithEvents B_CROP As Button
    Friend WithEvents B_Save_Crop As Button
    Friend WithEvents B_Cancel_Crop2 As Button
    Friend WithEvents B_CROP2 As Button
    Friend WithEvents B_Save_Crop2 As Button
    Friend WithEvents T_Other4 As TextBox
    Friend WithEvents L_Other4 As Label
    Friend WithEvents L_Other3 As Label
    Friend WithEvents CB_Other2 As ComboBox
    Friend WithEvents L_Other2 As Label
    Friend WithEvents CB_Other1 As ComboBox
    Friend WithEvents L_Other1 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents CB_Other3 As ComboBox


    ''' <summary>
    ''' A class-level Dim is Private, and these data-access objects belong to the form instance, so
    ''' every method that uses them sees whatever was last assigned.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Public string fields such as these ids can be set by calling code on the form instance, and
    ''' each is Nothing until assigned.
    ''' </summary>
    Public C_ID As String
    Public Sell_Stone_Per_Piece As String
    Public Imported_Barcode_A As String
    Public Imported_Barcode_B As String

    Public Receiver As String
    Public Default_Currency As String
    Public S_ID As String
    Public SC_ID As String
    Public CT_ID As String
    Public Prefix As String
    Public POD_ID As String


    Public PO_Directory As String
    Public Monture_Directory As String

    ''' <summary>
    ''' These flags are Strings rather than Booleans, so any test of them compares text rather than
    ''' True or False.
    ''' </summary>
    Dim Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String

    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String

    Public Directory2 As String
    Public Directory As String

    Public File_Name As String
    Public File_Name2 As String


    Public Inventory_ID As String

    Private buffer As String

    Private Skip_Weight_Calculations As String

    ''' <summary>
    ''' Boolean fields start as False until set.
    ''' </summary>
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Private blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean

    ''' <summary>
    ''' This field stays Nothing until a SerialPort from System.IO.Ports is assigned to it.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort

    Dim WEIGHT_BEFORE_LOSS As String

    Dim COM_PORT As String

    Dim INV_TYPE As String

    Dim Gold_Buying_18K_Real As String
    Dim Gold_Selling_18K As String

    Public Gold_External_Calculation As String
    Dim Ref_Number As String
    Dim BCode As String


    ''' <summary>
    ''' Labor_Selling is the only Double among the pricing values, while the others are Strings that
    ''' need converting before any arithmetic.
    ''' </summary>
    Dim Labor_Selling As Double

    ''' <summary>
    ''' Passing HWND_BROADCAST as the window handle sends a message to all top-level windows, and
    ''' WM_WININICHANGE tells them that settings have changed.
    ''' </summary>
    Private Const HWND_BROADCAST As Long = &HFFFF
    Private Const WM_WININICHANGE As Long = &H1A


    Dim Total_Labor As String
    Dim Total_Gold As String
    Dim LossA As String
    Dim LossB As String
    Dim GoldWeightA As String
    Dim GoldWeightB As String
    Dim Fixed_Selling_Price As String
    Dim Fixed_Cost_price As String
    Dim Show_Catalog As String
    Dim Shopify_Post As String
    Dim GoldW As String
    Dim Price As String
    Dim Selling_Price_Gram As String
    Dim Current_Weight As String
    Dim Current_Qty As String
    Dim Import_Labor_Cost As String
    Dim Import_Labor_Cost_Fixed As String

    Public Existing_Barcode As String
    Public Existing_Barcode_Flag As String
    Public New_Barcode_Flag As String
    Public New_Barcode As String

    Public Total_Stones_Selling_Price As String

    Public Import_Carat_Flag1 As String
    Public Import_Carat_Flag2 As String
    Public Import_Carat_Flag3 As String

    Public Inv_ST_MID As String

    Dim Line1 As String
    Dim Line2 As String
    Dim Line3 As String
    Dim Line4 As String
    Dim Line5 As String
    Dim Line6 As String
    Dim Line7 As String
    Dim Line8 As String
    Dim Line9 As String
    Dim Line10 As String
    Dim Total_Diamond_Weight As String

    Dim Overall_Selling As String

    ''' <summary>
    ''' Any command run inside this transaction must have this Transaction assigned and must use the
    ''' connection that began it.
    ''' </summary>
    Dim transaction As SqlTransaction

    Public Auto_Labor_Inventory_Type As String
    Public Auto_Labor_Cost_Price As String
    Public Auto_Labor_Cost_Fixed As String
    Public Auto_Labor_G_Weight_Gold As String
    Public Auto_Labor_T_Total_Labor As String
    Public Auto_Labor_Selling_Price As String
    Public Auto_Labor_Selling_Fixed As String

    ''' <summary>
    ''' Rectangle and Point are value types that start empty at zero, while originalImage is Nothing
    ''' until an image is assigned.
    ''' </summary>
    Public cropRect As Rectangle
    Public startPoint As Point
    Public originalImage As Image

    ''' <summary>
    ''' The A alias selects the ANSI entry point, so the strings are marshalled as ANSI, and the
    ''' call writes a key under a section of win.ini.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long
    ''' <summary>
    ''' SendMessageA takes lParam as a String here, so that text is marshalled as an ANSI pointer
    ''' for the receiving windows.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lparam As String) As IntPtr

End Class
