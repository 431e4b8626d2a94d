' Holds the state of an orders form: a few designer-managed controls plus form-level fields for
' SQL Server access, supplier balances, client contact details, import flags and text lines. The
' class is Partial, so its members merge with any other declarations of Frm_Operations_Orders.
' None of the fields has an initializer, so each starts at its type's default.
Imports System.Data.OleDb
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Orders
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses, and
    ''' assigning a new control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Employee As ComboBox
    Friend WithEvents Label21 As Label

    Dim sql As String
    ''' <summary>
    ''' The connection, command and adapter fields have no New, so each is Nothing until assigned,
    ''' and using one before that throws NullReferenceException.
    ''' </summary>
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    ''' <summary>
    ''' Any code holding a form instance can read and set these Public fields, unlike the Dim
    ''' fields, which are Private to the class.
    ''' </summary>
    Public Sell_Stone_Per_Piece As String
    Public PD_ID As String
    Public Bulk_ID As String
    Public SMS_BODY As String
    Public Client_Id As String
    Public Mobile As String
    Public Address As String
    Public Receiver As String
    Public S_ID As String
    Public C_ID As String
    Public Directory As String
    Public File_Name As String
    Public Country As String
    ''' <summary>
    ''' Weights and balances are kept as String, so arithmetic on them relies on conversion from
    ''' text, which fails when the text is not a number.
    ''' </summary>
    Dim Total_Weight As String
    Dim Entry_Date As String
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim P_ID As String
    Dim Prefix_Id As String
    Dim Prefix As String
    Dim Next_Ref As String
    Dim SC_ID As String

    Public Import_Flag_Gold As String
    Public Import_Flag_Gems As String
    Public Import_From_Gold As String
    Public Import_From_Gems As String
    Dim Import_Barcode As String
    Dim Import_Carat_Flag As String

    Dim Imported_Stone_Count As String
    Dim Imported_Carat As String


    ''' <summary>
    ''' There is no New here, so the dialog is Nothing until an instance is assigned.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog


    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Store_Directory As String
    Dim Store_Directory_Stock As String
    Dim Stock_ID As String

    Dim C_ID_BC As String 'BC stand for Barcode while ID refers to client ID
    Dim SO_ID_BC As String

    Dim message_Body As String

    Dim trigger_Gold_Cost As String

    Dim Sup_ID As String

    Dim Repairs_Default_S_ID As String
    Dim Repairs_Default_Supplier_Name As String

    Dim Remark As String
    Dim Repair_Days As String

    ''' <summary>
    ''' Row_Num is Integer rather than String, so it starts at 0.
    ''' </summary>
    Dim Row_Num As Integer
    Dim Balance_After_Gold As String

    Dim Value_Temp As String
    Dim Post_Status As String
    Dim MyURLLINK As String
    Public Email As String

    Dim Loaded_S_ID As String
    Dim Loaded_Supplier_Name As String
    Dim Scale_Weight As String

    Dim Line1 As String
    Dim Line2 As String
    Dim Line3 As String
    Dim Line4 As String
    Dim Line5 As String
    Dim Line6 As String
    Dim Description As String

    Dim VAT_Percentage As String
    Dim Push_To_Sales As String


End Class
