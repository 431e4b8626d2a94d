' Holds the designer half of a stone-details form: its labels, combo boxes, text boxes, add button
' and tab control, plus fields for database access, price flags and imported-stock values. The
' constructor builds the controls, and Dispose releases the component container and then the base
' form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_PO_Diamond_Item_Stone_Details
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label18 As Label
    Friend WithEvents CB_Color As ComboBox
    Friend WithEvents CB_Clarity As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Certificate_Number As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents CB_Cut As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents B_Add As Button
    Friend WithEvents TB_Stones As TabControl
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Service_Selling As TextBox
    Friend WithEvents T_Total_Service_Selling As TextBox
    Friend WithEvents Label28 As Label

    ''' <summary>
    ''' These data-access fields have no initializer, so each stays Nothing until it is assigned.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Sell_Stone_Per_Piece, Inventory_ID, Warehouse As String
    Private Check_Stop_Price_Carat_Cost As Integer = 1
    Private Check_Stop_Price_Carat_Selling As Integer = 1
    Private CalDiscount As Integer = 0
    Private SellingDiscount As Integer = 0
    Dim Imported_Carat, Imported_Stone_Count, Added_S_ID, Added_Import_Flag As String
    ''' <summary>
    ''' Starts as Nothing, so no transaction exists until one is begun.
    ''' </summary>
    Private transaction As SqlTransaction = Nothing
    Dim Transaction_Failed As String = "0"
    Public NoUpdate As String
    Public Supplier_C_ID_Stones, Supplier_C_ID_Others, Stock_Description, External_Ref_Number, Imported_Barcode, S_ID As String
    Public Receiver, Inv_ST_MID, Import_Barcode, Import_Carat_Flag As String
    Public Pruchase_Price_Carat_After_Discount, Selling_Price_Carat_After_Discount As String

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents controls exist before anything touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' components is Nothing when no container was created, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
