' Declares a Windows Forms form together with its controls, database objects, serial port, file
' dialog and a set of string-valued balance and price fields shared by the form's code. The
' constructor builds the controls through InitializeComponent. The Dispose override releases the
' component container before letting the base form release itself. All the listed fields live for
' as long as the form instance does, so values set in one handler stay visible to every other
' method of the form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Ports
Imports System.Media
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Seagull.BarTender.Print

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Buy_Gold
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the form's own handle and resources are always released.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and only
            ' when it was created; during finalization other managed objects may already be gone
            ' and must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events, and reassigning
    ''' a field moves those handlers to the new object; Friend makes the controls reachable from
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Buying_Price_Per_Gram As TextBox
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents L_Buying_Price_Main As Label
    Friend WithEvents T_Buying_Price_Main As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Total_Buying_Price As TextBox
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents B_Saveandgotosalesorder As Button
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Saveandclose As Button
    Friend WithEvents RB_Receipt_Voucher As RadioButton
    Friend WithEvents RB_PV As RadioButton
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents BP_utton2 As Button
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents B_Add As Button
    Friend WithEvents CB_Print As CheckBox
    Friend WithEvents CB_Display_Items As CheckBox
    Friend WithEvents CB_Display As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Other_Buying_Price As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Timer_Scale As System.Windows.Forms.Timer
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Column2 As DataGridViewImageColumn
    Friend WithEvents T_Piece_Weight As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_Source As ComboBox
    Friend WithEvents T_Barcode As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents L_Buying_Price_Secondary As Label
    Friend WithEvents T_Buying_Price_Secondary As TextBox
    Friend WithEvents B_Save_And_Cash As Button

    ''' <summary>
    ''' A single connection, command and adapter are kept at form level, so successive database
    ''' steps in different methods share the same objects.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Mobile As String
    Public Address As String
    Public C_ID As String
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public GPD_ID As String

    Public Receiver As String
    Public Balance_Before As String
    Public Account_Balance_Gold As String

    ''' <summary>
    ''' Balances, prices and weights are held as strings, so any arithmetic on them needs a numeric
    ''' conversion first, which fails on empty or non-numeric text.
    ''' </summary>
    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Secondary As String
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_22K As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim Safe_Gold_Balance_After_24K As String
    Dim Safe_Gold_Balance_After_22K As String
    Dim Safe_Gold_Balance_After_995 As String
    Dim GP_995 As String
    Dim GP_22K As String
    Dim GP_24K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String

    Dim Balance_After As String
    Dim Entry_Date As String
    Dim Safe_Gold As String
    Dim Safe_Usd_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String
    Dim Save_Flag As Integer
    Dim addedqty As Integer

    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean

    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Dim ItemQty As String
    Dim ItemWeight As String
    Dim Item_Type As String
    Dim Inventory_Type As String
    Dim Stock_Type As String
    ''' <summary>
    ''' The transaction starts as Nothing and must be assigned before use; Transaction_Failed is a
    ''' string flag that starts at "0".
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    Dim Transaction_Failed As String = "0"
    ''' <summary>
    ''' ds2 is created together with the form, so it is never Nothing when first read.
    ''' </summary>
    Dim ds2 As DataTable = New DataTable

    ''' <summary>
    ''' The serial port is declared but not created here, so it stays Nothing until some code
    ''' assigns it.
    ''' </summary>
    Public comPort1 As SerialPort

    ''' <summary>
    ''' One file dialog instance is created with the form and reused for every open.
    ''' </summary>
    Private OpenFileDialog1 As New OpenFileDialog()
    Public Directory As String
    Public File_Name As String
    Public Gold_Purchase_Directory As String

    Private buffer As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because each WithEvents field
    ''' is Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
