' Declares the controls of a partial Windows Forms class along with form-level fields for SQL
' Server access and text values. The controls are Friend WithEvents fields, so Handles clauses in
' the class can attach event handlers to them. The other fields are plain Dim members, which makes
' them private to the class. They keep their values for the life of the form instance and start as
' Nothing until assigned.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Production_Dashboard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field moves its Handles-bound handlers to that
    ''' control.
    ''' </summary>
    Friend WithEvents T_Safe_Gold_Balance_995 As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Safe_Gold_Balance_22K As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Safe_Cheque_Balance As TextBox
    Friend WithEvents T_Safe_Gold_Balance_24K As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Safe_Gold_Balance_14K As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Safe_Gold_Balance_21K As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Safe_Gold_Balance_18K As TextBox
    Friend WithEvents L_Main_Safe As Label
    Friend WithEvents T_Safe_Usd_Balance As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Cashier_Cheque_Balance As TextBox
    Friend WithEvents L_Main_Cashier As Label
    Friend WithEvents T_Cashier_Balance_USD As TextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents T_Supplier1 As TextBox
    Friend WithEvents T_Supplier2 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents BP_Capture_Image As Button

    '-----------------------------------------Declarations
    Dim sql As String
    ''' <summary>
    ''' One connection, command and adapter per form instance. Each is Nothing until assigned, so
    ''' using one earlier throws a NullReferenceException.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim S_ID As String
    Dim T_ID As String
    Dim Barcode As String
    Dim Weight As String
    Dim Total_Weight As String
    Dim Total_Qty As String
    Dim S_ID1 As String
    Dim S_ID2 As String
    Dim Funds_Transfer_Source As String
    Dim Safe_Secondary As String
    Dim Funds_Transfer_Target As String
    Dim Source As String
    Dim A_ID As String
    Dim A_Balance As String
    Dim A_Balance_Before As String
    ''' <summary>
    ''' Weights, quantities and balances in this group are stored as String, not as numeric types.
    ''' </summary>
    Dim Balance_Before As String
    Dim Safe_Cheques As String
    Dim Cashier_Cheques As String
    Dim Safe_USD As String
    Dim Safe_Gold As String
    Dim Cashier_Usd As String
    Dim Transfer_Date As String
    Dim WH_ID As String
    Dim WH_Account_USD_Before As String
    Dim WH_Account_USD_After As String
    Dim WH_Account_Cheques_Before As String
    Dim WH_Account_Cheques_After As String
    ''' <summary>
    ''' Unlike the other declared fields, File_Name is Public, so code outside this class can read
    ''' or set it.
    ''' </summary>
    Public File_Name As String

End Class
