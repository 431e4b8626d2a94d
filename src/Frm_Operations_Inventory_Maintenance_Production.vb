' Declares the form-wide state of this partial form class: SQL Server data-access objects, one
' transaction slot, many String fields, a row index and image fields; Dim fields are private to
' the class, while Public ones can be read and set by any code holding the form instance.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These ADO.NET objects are fields rather than locals, so the form's methods share whatever
    ''' instances were last assigned here.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Every value in this block is typed String, even where the name suggests a number, so
    ''' arithmetic on them depends on conversion.
    ''' </summary>
    Dim WEIGHT_BEFORE_LOSS As String
    Public Total_Stones_Selling_Price As String
    Dim S_CT_ID As String
    Dim Entry_Date As String
    Dim Qty_old As String
    Dim CT_ID As String
    Dim Part1 As String
    Dim Part2 As String
    Dim GoldW As String
    Dim Fixed_Selling_Price As String
    Dim Fixed_Cost_price As String
    Public S_ID As String
    Public Inv_Id As String
    Public Receiver As String
    Public Directory As String
    Public File_Name As String
    Public Directory2 As String
    Public File_Name2 As String
    Public Monture_Directory As String
    Public Equivalent_18K As String
    Public Equivalent_Silver As String
    Public Equivalent_Platinum As String
    Public Gold_External_Calculation As String
    Dim Migrated As String
    Dim Migrated_Flag As String
    Dim Migrated_INV_ID As String
    Dim View_Type As String
    ''' <summary>
    ''' As an Integer field this starts at 0, not Nothing.
    ''' </summary>
    Dim Row_Position As Integer
    Public Skip_Weight_Calculations As String
    Public Inv_ST_MID As String
    Public Show_Catalog As String
    Public Shopify_Product_ID As String
    Public Shopify_Post As String
    Dim Line1 As String
    Dim Line2 As String
    Dim Line3 As String
    Dim Line4 As String
    Dim Line5 As String
    Dim Line6 As String
    Dim Line7 As String
    Dim Line8 As String
    Dim Line9 As String
    Dim Line10 As String
    Dim Total_Diamond_Weight As String
    Dim Gold_Buying_18K_Real As String
    Dim Gold_Selling_18K As String
    Dim Inventory_Type As String
    Dim Initial_Fixed_Cost_Price As String
    Dim Initial_Qty As String
    Dim Initial_Cost As String
    Dim Overall_cost As String
    Dim Margin_Text_Change As String
    Dim Margin_WS_Text_Change As String
    Dim Overall_Selling As String
    Dim MyBarcodeFilter As String
    Dim Default_Currency As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
    ''' <summary>
    ''' Only one SqlTransaction can be held in this field at a time.
    ''' </summary>
    Dim transaction As SqlTransaction

    ''' <summary>
    ''' Rectangle and Point are structures, so these start at all-zero values; originalImage starts
    ''' as Nothing.
    ''' </summary>
    Public cropRect As Rectangle
    Public startPoint As Point
    Public originalImage As Image

End Class
