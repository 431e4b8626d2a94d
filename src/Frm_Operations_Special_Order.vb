' Declares the state of a Windows Forms form: labels, text boxes and buttons as event-bound
' controls, three parallel sets of SQL Server connection, command and adapter slots, and string
' fields for client, supplier, balance, file and message data. Every field belongs to the form
' instance, so all code of the class shares it.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and assigning
    ''' another control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label77 As Label
    Friend WithEvents T_BD_Ct As TextBox
    Friend WithEvents Label78 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents T_T_BD_Setting As TextBox
    Friend WithEvents T_T_BD_Total As TextBox
    Friend WithEvents T_T_BD_Stones As TextBox
    Friend WithEvents T_T_BD_Price As TextBox
    Friend WithEvents T_T_BD_CT As TextBox
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents BP_utton2 As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents B_Search As Button
    Friend WithEvents B_Create_Product1 As Button
    Friend WithEvents B_Back As Button
    Friend WithEvents B_Delete_Product As Button
    Friend WithEvents B_Add1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button

    ''' <summary>
    ''' One As clause types every name in the list, so sql, sql2 and sql3 are all String, and the
    ''' same holds for the lines below.
    ''' </summary>
    Dim sql, sql2, sql3 As String
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter

    ''' <summary>
    ''' These fields are Public, so other classes can read and set them; the Dim fields here are
    ''' Private.
    ''' </summary>
    Public Bulk_ID, SMS_BODY, Client_Id, Mobile, Receiver, S_ID, C_ID, NOT_NEW, Address, MOF As String

    Dim Entry_Date As String
    ''' <summary>
    ''' Balances are held as text, so arithmetic on them needs a conversion first.
    ''' </summary>
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID, P_ID As String

    Dim Prefix_Id As String
    Dim Prefix As String
    Dim Next_Ref As String
    Dim SC_ID As String

    ''' <summary>
    ''' It is declared without New, so it holds Nothing until something assigns it.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog
    Public Directory, File_Name As String
    Public Balance_Before_USD, Balance_After_USD, Balance_Before_Gold, Balance_After_Gold As String
    Public Store_Directory, Store_Directory_Stock As String
    Public Stock_ID As String
    Dim C_ID_BC, SO_ID_BC As String
    Dim Message_Body As String
    Dim SMS_Total As String
    Dim DownPayment_Type As String
    Dim Receipt_Number As String
    Dim Mobile2 As String
End Class
