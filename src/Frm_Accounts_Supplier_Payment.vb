' Holds the shared state of a partial form class, namely ADO.NET objects, a transaction handle and
' many balance, currency and account values kept as strings, plus a constructor that builds the
' designer controls.
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class Frm_Accounts_Supplier_Payment
    ''' <summary>
    ''' These connection, command and adapter fields belong to the instance, so every method of this
    ''' class can read or replace the same objects.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    Dim save As Integer
    Dim Total_Amount As String
    Dim Entry_Date As String
    Dim Source As String
    Dim Invoice_txt_G As String

    ''' <summary>
    ''' Every public field here is a String, so numeric balances held in them must be parsed before
    ''' any arithmetic.
    ''' </summary>
    Public A_ID As String
    Public Type As String
    Public Safe_Cheques_Before As String
    Public Safe_Secondary As String
    Public Safe_Secondary_After As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    Public Deducted_Gold As String
    Public Deducted_USD As String
    Public Safe_Usd_Before As String
    Public Safe_Gold_Balance_18K As String
    Public Safe_Gold_Balance_21K As String
    Public Safe_Gold_Balance_24K As String
    Public Safe_Gold_Balance_995 As String
    Public Safe_Gold_Balance_22K As String
    Public Safe_Gold_Balance_14K As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Safe_Gold_After As String
    Public Cashier_Usd_After As String


    Public RECEIVER As String
    Public MOF As String
    Public Invoice_txt As String

    Public Mobile As String
    Public Address As String
    Public Balance_Before As String
    Public Balance_Before_Gold As String
    Public Default_Currency As String
    Public Converted_Amount As String
    Public A_Balance_Before As String
    Public A_Balance_After As String

    ''' <summary>
    ''' Each form instance starts with its own empty list.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)
    Dim WH_ID As String
    Dim WH_Account_USD_Before As String
    Dim WH_Account_USD_After As String
    Dim WH_Account_Cheques_Before As String
    Dim WH_Account_Cheques_After As String
    Dim Total_CASH_MAIN As String
    Dim Total_Cash_Secondary As String
    Dim Default_Rate As String
    Dim Currency_Label As String
    Dim WH_Account_Sec_Before As String
    Dim WH_Account_Sec_After As String
    ''' <summary>
    ''' This stays Nothing until a transaction is assigned, so calling Commit or Rollback earlier
    ''' would throw NullReferenceException.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' The flag is the string "0" rather than a Boolean, so any check against it must compare
    ''' strings.
    ''' </summary>
    Dim Transaction_Failed As String = "0"

    ''' <summary>
    ''' InitializeComponent runs first so that the designer-created controls exist before other form
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
