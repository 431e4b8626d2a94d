' Declares the controls of a Windows Forms exchange-rate setup screen, along with form-level SQL
' Server data-access fields and two public string fields that any member of the class or outside
' code can read or set.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Setup_Exchange_Rates
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each karat (9K, 8K, 10K, 16K, 17K) gets the same trio of text boxes: buying, buying "Real"
    ''' and selling.
    ''' </summary>
    Friend WithEvents T_Buying_9K As TextBox
    Friend WithEvents T_Buying_9K_Real As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Selling_9K As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label28 As Label
    ''' <summary>
    ''' Platinum has its own buying, ounce and selling boxes, apart from the karat trios.
    ''' </summary>
    Friend WithEvents T_Platinum_Buying_Price As TextBox
    Friend WithEvents T_Platinum_Ounce_Price As TextBox
    Friend WithEvents T_Platinum_Selling_Price As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents T_Buying_16K As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents T_Buying_16K_Real As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents T_Selling_16K As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents T_Buying_17K As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents T_Buying_17K_Real As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Selling_17K As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents T_Buying_10K As TextBox
    Friend WithEvents T_Buying_10K_Real As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_Selling_10K As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label41 As Label
    Friend WithEvents T_Buying_8K As TextBox
    Friend WithEvents T_Buying_8K_Real As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents T_Selling_8K As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents T_Price_Per_Gram As TextBox
    Friend WithEvents L_Gold_Price_Per_Gram As Label
    Friend WithEvents L_Gold_Ounce_Secondary_Currency As Label
    ''' <summary>
    ''' The gold ounce price has a box for a secondary currency alongside the per-gram price box.
    ''' </summary>
    Friend WithEvents T_Gold_Ounce_Price_Secondary As TextBox

    ''' <summary>
    ''' These are fields rather than locals, so every method of this partial class shares one query
    ''' text, connection, command and adapter.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' These are declared as strings, not numbers, so any numeric use must convert them first.
    ''' </summary>
    Public Uplift As String
    Public Downlift As String
End Class
