' Declares the controls and per-instance state of a Windows Forms return screen that uses SQL
' Server data access and Crystal Reports types. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form cleans up. The connection, command, adapter, transaction and the many value fields are
' instance members, so every method of this form shares and overwrites one copy of each. The
' public fields can be assigned from outside the form.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Return
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base form release its window and child controls even if disposing
        ' the component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call and only when the
            ' designer created a container, so the finalizer path never touches them.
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
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and assigning a new
    ''' control to a field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents T_Invoice_Number2 As TextBox
    Friend WithEvents T_Client As TextBox
    Friend WithEvents T_Total As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents DG_Buffer As DataGridView
    Friend WithEvents P_TOTAL As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Invoice_Number As TextBox
    Friend WithEvents T_Credit As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_ID As TextBox
    Friend WithEvents DG_Return_Details As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents T_Item_Qty As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents P_Discount As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents T_New_Price As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Item_Discount As TextBox
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Setdiscount As Button
    Friend WithEvents BP_Select As Button
    Friend WithEvents P_Ounce As Panel
    Friend WithEvents L_Sold As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents L_Current As Label
    Friend WithEvents B_Save_Sales As Button
    Friend WithEvents B_Cancel_Return As Button
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_Total_Gold_995 As TextBox
    Friend WithEvents L_Gold_995 As Label
    Friend WithEvents T_Total_Money As TextBox
    Friend WithEvents L_Total_Money As Label
    Friend WithEvents P_VAT As Panel
    Friend WithEvents T_Total_TTC As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_VAT As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents B_Save As Button
    Friend WithEvents CB_REFUND As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents CB_Print_A4 As CheckBox
    Friend WithEvents CB_Source As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Carat As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents P_Carat As Panel

    ''' <summary>
    ''' One SQL text, connection, command and adapter per form instance, so each database step
    ''' replaces the previous object rather than keeping its own.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Currency As String
    Public Equivalent_LBP As String
    Public Receiver As String
    Public Email As String
    Public Cost_Price As String
    Public Selling_Price_Carat As String
    Public Cost_Price_Carat As String
    Dim Stock_ID As Integer
    Dim save As Integer
    Dim Skip_Close_Confirmation As Integer
    ''' <summary>
    ''' The list is created with the form, so it starts empty and is never Nothing.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)
    Dim OD_ID As String
    Dim R_ID As String
    Dim Item_Type As String
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String
    Dim Carat As String
    Dim Inventory_Type As String
    Dim Qty As String
    Dim Qty_Stock As String
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String
    ''' <summary>
    ''' Stays Nothing until a transaction is begun, so code that commits or rolls back has to allow
    ''' for the case where none was started.
    ''' </summary>
    Dim transaction As SqlTransaction = Nothing
    ''' <summary>
    ''' The failure flag is a string that starts as "0", so it must be compared as text, not as a
    ''' Boolean or number.
    ''' </summary>
    Dim Transaction_Failed As String = "0"
    Public Address As String
    Public Mobile As String
    Public Sold_Warehouse As String
    ''' <summary>
    ''' Balances, weights, prices and other numeric values here are held as strings, so arithmetic
    ''' on them needs an explicit conversion.
    ''' </summary>
    Public Balance_Before As String
    Public Balance_After As String
    Public Client_ID As String
    Public Return_Number As String
    Public Entry_Date As String
    Public Weight_Gold As String
    Public Weight_Silver As String
    Public Weight_Diamond As String
    Public Stock_Type As String
    Public Return_Date As String
    Public Returned_Carat As String
    ''' <summary>
    ''' Created empty with the form, so it can be filled without a null check.
    ''' </summary>
    Dim DsPrintLabel As New DataTable
    Dim Qty_In_Stock As String
    Dim Weight_In_Stock As String
    Dim Shopify_Product_ID As String
    Dim Shopify_Variant_ID As String
    Dim Original_Buyer As String
    Public Split_Flag As String
    Dim Vat_Percentage As String
    Dim VAT_Amount As String
    Dim Money_Selling_Price As String
    Dim Weight_995 As String

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
