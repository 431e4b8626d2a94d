' The SqlClient import supplies the connection, command, adapter and transaction types declared in
' the fields below.
Imports System.Data.SqlClient
Imports RestSharp
Imports Newtonsoft.Json
Imports System.IO.File
Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents exposes these controls within the assembly and lets methods attach to
    ''' their events with Handles clauses.
    ''' </summary>
    Friend WithEvents Label21 As Label
    Friend WithEvents CB_S_Employee_Filter As ComboBox
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Employee As ComboBox

    ''' <summary>
    ''' A Dim at class level is Private, so these fields are visible only inside the form, unlike
    ''' the Public ones below.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    ''' <summary>
    ''' Public fields can be read and set by any code that holds this form instance.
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
    ''' Weights, balances and counts are held as String, so arithmetic or numeric comparison on them
    ''' needs a conversion, and an empty string has no numeric value until it is parsed.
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
    Dim Import_Barcode As String
    Dim Import_Carat_Flag As String
    Dim Imported_Stone_Count As String
    Dim Imported_Carat As String
    ''' <summary>
    ''' A SqlTransaction is bound to the connection that began it, so every command run under it
    ''' must use that same connection.
    ''' </summary>
    Dim transaction As SqlTransaction
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Store_Directory As String
    Dim Store_Directory_Stock As String
    Dim Stock_ID As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim message_Body As String
    Dim trigger_Gold_Cost As String
    Dim Sup_ID As String
    Dim Repairs_Default_S_ID As String
    Dim Repairs_Default_Supplier_Name As String
    Dim Remark As String
    Dim Repair_Days As String
    ''' <summary>
    ''' Row_Num is the only Integer field, and it starts at zero until it is assigned.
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
End Class
