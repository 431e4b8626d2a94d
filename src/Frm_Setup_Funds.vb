' Declares the fund setup form's controls and the form-level SQL objects and string fields that
' hold account IDs and balances. The fields live as long as the form instance, so values set in
' one step stay available to later steps in the same class.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Design
Imports DevExpress.XtraBars
Imports Microsoft.Reporting.WinForms
Imports Microsoft.Web.WebView2.Core
Imports Seagull.BarTender.Print
Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Setup_Funds
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses; each field is Nothing until it is assigned a control.
    ''' </summary>
    Friend WithEvents T_WF_WAREHOUSE As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents RB_WF_Secondary As RadioButton
    Friend WithEvents RB_WF_Main As RadioButton
    Friend WithEvents T_WF_Updated_Amount As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents B_WF_Deduct As Button
    Friend WithEvents B_WF_Add As Button
    Friend WithEvents B_Warehouse_Fund_Adjustment As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Bank2 As ComboBox
    Friend WithEvents Button24 As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents T_TR_Purity_B As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_TR_Purity_A As TextBox

    ''' <summary>
    ''' Only one connection, command and adapter are held at form level, so assigning a new object
    ''' replaces the one stored before.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim Barcode As String
    Dim Weight As String
    Dim Total_Weight As String
    Dim Total_Qty As String
    Dim S_ID1 As String
    Dim S_ID2 As String
    Dim Funds_Transfer_Source As String ' acc id
    Dim Safe_Secondary As String ' acc id
    Dim Funds_Transfer_Target As String 'acc id
    Dim Source As String


    Dim A_ID As String 'account id
    Dim A_Balance As String  'account balance
    Dim A_Balance_Before As String 'account balance

    ''' <summary>
    ''' Balances and amounts are kept as strings, so arithmetic on them needs a numeric conversion
    ''' first.
    ''' </summary>
    Dim Balance_Before As String
    Dim Safe_Cheques As String
    Dim Cashier_Cheques As String


    Dim Safe_USD As String
    Dim Safe_Gold As String
    Dim Cashier_Usd As String
    Dim Transfer_Date As String

    'warehouse funds
    Dim WF_ID As String
    Dim WF_Balance_Main_After As String
    Dim WF_Balance_Secondary_After As String

    ''' <summary>
    ''' Each before value is paired with an after value, so both are held at the same time.
    ''' </summary>
    Dim WF_Balance_Main_Before As String
    Dim WF_Balance_Secondary_Before As String

    'warehouses
    Dim WH_Account_Sec_Before As String
    Dim WH_Account_Sec_After As String
    Dim WH_ID As String


    Dim WH_Account_USD_Before As String
    Dim WH_Account_USD_After As String

    Dim WH_Account_Cheques_Before As String
    Dim WH_Account_Cheques_After As String

End Class
