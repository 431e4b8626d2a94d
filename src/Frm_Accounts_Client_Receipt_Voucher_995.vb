' Defines the state of a Windows Forms receipt-voucher form: on-screen controls for access card,
' warehouse, exchange rate, stock type and gold amounts, plus fields for SQL work and for values
' shown on a printout. The Imports let the class use SqlClient types and SyriLix members without
' qualifying them. The constructor builds the controls, and Dispose releases the component
' container and then the base form.
Imports SyriLix.Modules
Imports SyriLix.Utilities
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Accounts_Client_Receipt_Voucher_995
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach to these controls by Handles clauses, and assigning a
    ''' new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents T_Access_Card As System.Windows.Forms.TextBox
    Friend WithEvents L_Access_Card As System.Windows.Forms.Label
    Friend WithEvents CB_Manager_Clearance As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents L_Warehouse As System.Windows.Forms.Label
    Friend WithEvents CB_Warehouse As System.Windows.Forms.ComboBox
    Friend WithEvents T_Exchange_Rate As System.Windows.Forms.TextBox
    Friend WithEvents L_Exchange_Rate As System.Windows.Forms.Label
    Friend WithEvents CB_Print_A4 As System.Windows.Forms.CheckBox
    Friend WithEvents RB_Money_Gold As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Gold_Cash As System.Windows.Forms.RadioButton
    Friend WithEvents P_Gold2 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_G_AMOUNT As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents T_G_AMOUNT_DEDCUTED As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Stock_Type As System.Windows.Forms.ComboBox
    Friend WithEvents T_Total_Gold_Remaining As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CB_Add_To_18K_Gold_Funds As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Add_To_21K_Gold_Funds As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These SQL text, connection, command and adapter fields come in three parallel sets and live
    ''' on the form instance, so their values last between method calls.
    ''' </summary>
    Dim sql As String, sql2 As String, sql3 As String
    Dim con As SqlConnection, con2 As SqlConnection, con3 As SqlConnection
    Dim cmd As SqlCommand, cmd2 As SqlCommand, cmd3 As SqlCommand
    Dim adp As SqlDataAdapter, adp2 As SqlDataAdapter, adp3 As SqlDataAdapter
    Dim temp As Double, save As Integer
    ''' <summary>
    ''' Being Public, these fields can be set by the caller after constructing the form and before
    ''' showing it.
    ''' </summary>
    Public Shopify_Payment_Type, R_ID, RECEIVER, Credit_Card_Rate, Credit_Card_ID, A_ID As String
    Public Accumulated_Paid_Amount, Accumulated_Total_Amount As String
    Dim Entry_Date As String

    Dim Type, Source As String

    Dim Invoice_txt_G, Card_Rate, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_22K, Safe_Secondary, Safe_Gold_995, Safe_Gold_14K, Safe_Gold_24K As String

    'new variable calling from sales treatment
    Public Email As String

    'Print Report
    Public Invoice_ID As String
    ''' <summary>
    ''' Balances and amounts are held as String, so any arithmetic on them needs an explicit numeric
    ''' conversion first.
    ''' </summary>
    Public Total_Visa, Safe_Cheques_Before, Balance_Before_Gold, Cashier_Cheques_Before, Safe_Cheques_After As String
    Public Cashier_Cheques_After, Safe_Usd_Before, Safe_Gold_Before, Safe_Gold_After, Cashier_Usd_Before As String
    Public Safe_Usd_After, Cashier_Usd_After As String
    Public Invoice_txt, Mobile, Address, Balance_Before, Converted_Amount, A_Balance_Before, A_Balance_After As String

    'First Foreign Currency 
    Private currencies As New List(Of CurrencyInfo)

    Private RV_Amount, C_ID_BC, SO_ID_BC, Deducted_Gold, Deducted_USD, G_Amount_Deducted As String

    ' Purchase_Report
    Private Total_Amount, Default_Rate, Currency_Label, Bulk_ID As String
    'SMS 
    Private SMS_Body, Total_Balance, Total_Debit, Total_Credit As String

    ''' <summary>
    ''' The transaction field starts as Nothing, and Transaction_Failed is a string flag that starts
    ''' at "0".
    ''' </summary>
    Private transaction As SqlTransaction = Nothing
    Dim Transaction_Failed As String = "0"
    Dim Total_CASH_MAIN As String
    Dim Total_Cash_Secondary As String

    Private WH_Account_Sec_Before As String, WH_Account_Sec_After As String
    Public CASH_Receiver_Type, CASH_Receiver As String

    'Warehouse_Cashier_Cheques
    Private WH_ID, WH_Account_USD_Before, WH_Account_USD_After As String
    Private WH_Account_Cheques_Before, WH_Account_Cheques_After As String

    Private Mobile2 As String

    ''' <summary>
    ''' InitializeComponent runs first so that the WithEvents controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from finalization, where managed objects
            ' must not be touched. The Nothing check avoids a NullReferenceException when no
            ' container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
