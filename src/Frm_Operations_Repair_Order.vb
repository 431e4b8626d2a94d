' Declares one part of a designer-marked Windows Form class: its input controls, its action
' buttons and the instance fields that hold the form's working state. The form offers product,
' resource and resource-filter combo boxes, a weight text box, and three independent check boxes
' that may be ticked in any combination. Every field here is shared by all methods of the class,
' including those in its other partial files, and keeps its value for the life of the form
' instance.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Seagull
Imports Seagull.BarTender.Print


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Repair_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class bind to these controls with Handles clauses;
    ''' Friend opens them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label50 As Label
    Friend WithEvents CB_Product As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents CB_Resource As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents CB_Resource_Filter As ComboBox
    Friend WithEvents Label53 As Label
    Friend WithEvents B_Update_Product As Button
    Friend WithEvents B_Send_Message_Creation As Button
    Friend WithEvents CB_Send_EMAIL_Creation As CheckBox
    Friend WithEvents CB_Send_Whatsapp_Creation As CheckBox
    Friend WithEvents CB_Send_SMS_Creation As CheckBox



    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so any method reading one must
    ''' expect that until something assigns it.
    ''' </summary>
    Private sql As String
    ''' <summary>
    ''' Connections, commands and adapters are also Nothing until a method creates them.
    ''' </summary>
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    ''' <summary>
    ''' Public fields can be set by other code on the form instance, for example before it is shown.
    ''' </summary>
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
    Dim Entry_Date As String
    ''' <summary>
    ''' Balances are held as text, so arithmetic on them first needs a numeric conversion.
    ''' </summary>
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

    Dim OpenFileDialog1 As OpenFileDialog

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
    ''' Row_Num and SelectRow are Integers, so they start at 0, not Nothing.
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
    Dim Line7 As String
    Dim Description As String
    Dim VAT_Percentage As String
    Dim Billed_Flag As String
    Dim Push_To_Sales As String
    Dim SelectRow As Integer
    Public Instagram As String

    Public Reference As String
    Public Override_Supplier_Mapping As String
    Dim Source As String
    Dim Remaining As String
    Dim Gold_Usd As String
    ''' <summary>
    ''' In ADO.NET, a command run on a connection with an open SqlTransaction must have its
    ''' Transaction property set to it.
    ''' </summary>
    Dim transaction As SqlClient.SqlTransaction
    Dim Transaction_Failed As String

End Class
