' Declares the state for a Windows Forms sales-simulation screen: the designer controls for
' stones, gold, labor, notes and the final price, plus class-level SQL Server access objects and
' string fields for price settings. Every control is declared Friend WithEvents, so event handlers
' can bind to it with Handles clauses. The SQL objects and price strings are class fields, so
' whatever one method stores in them stays visible to every other method of the form.
Imports System.Data.SqlClient
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Sales_Simulation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves any Handles-bound
    ''' handlers to the new instance and drops them from the old one.
    ''' </summary>
    Friend WithEvents T_Gold_14YG_Price As TextBox
    Friend WithEvents T_Gold_Platinum_Price As TextBox
    Friend WithEvents T_Gold_18PRG_Price As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Gold_Platinum As TextBox
    Friend WithEvents T_Gold_18PRG As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents T_Setting_Total_Price As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents T_Gold_Total_Price As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents T_Notes_Extra_Cost As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents T_Notes_Extra_Price As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents T_FP_Total_Price As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents T_FP_Discount As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents T_FP_Grand_Total As TextBox
    Friend WithEvents B_SAVE As Button
    Friend WithEvents B_Close As Button
    Friend WithEvents T_Notes As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents G_STONES As GroupBox
    Friend WithEvents T_Total_stone As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Stone_Type As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_NStones As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_Stones_Total_Price As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Price_Per_Carat As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Total_Stone_Price As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents B_ADD As Button
    Friend WithEvents DG1 As DataGridView
    Friend WithEvents B_Create_Order As Button
    Friend WithEvents G_Labor As GroupBox
    Friend WithEvents G_Notes As GroupBox
    Friend WithEvents G_Final_Price As GroupBox
    Friend WithEvents Column1 As DataGridViewButtonColumn

    ''' <summary>
    ''' These hold one SQL statement, connection, command and adapter at a time, so a method that
    ''' reassigns them replaces what an earlier method left there.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Entry_Date As String
    ''' <summary>
    ''' Being Public, these can be set from outside the form; they start as Nothing until assigned.
    ''' </summary>
    Public C_ID As String
    Public SS_ID As String
    Public Receiver As String
    Dim Derived_Price_Per_Carat As String
    Dim Range As String
    ''' <summary>
    ''' Unlike the other object fields, this table is created when the form is constructed, so it is
    ''' never Nothing.
    ''' </summary>
    Dim dsPrices As New DataTable
    ''' <summary>
    ''' All price and setting values are stored as String, so any arithmetic on them needs a numeric
    ''' conversion first.
    ''' </summary>
    Dim Settings_007 As String
    Dim Settings_020 As String
    Dim Settings_050 As String
    Dim Settings_1 As String
    Dim Settings_15 As String
    Dim Settings_20 As String
    Dim Settings_A20 As String
    Dim Gram_Price As String
    Dim Platinum_Price As String
    Dim Labor_Hour As String
    Dim CAD_Price As String
    Dim Gold_9YG As String
    Dim Gold_9WG As String
    Dim Gold_9PRG As String
    Dim Gold_14YG As String
    Dim Gold_14WG As String
    Dim Gold_18YG As String
    Dim Gold_18WG As String
    Dim Gold_18PRG As String

End Class
