' Declares the designer-managed controls and the member state of a quotation and order form, all
' inside a partial class whose other parts share these fields. Nearly every value is held as a
' String, including prices, weights, taxes, balances and flags, so any code that calculates with
' one must parse it on read and write text back. Three parallel sets of SQL connection, command
' and adapter fields, plus one transaction field, are class-wide, so two operations that use the
' same set at once would overwrite each other's objects.
Imports System.Data.SqlClient
Imports BCrypt.Net
Imports System.Math
Imports Microsoft.Reporting.WinForms
Imports Seagull.BarTender.Print
Imports System.Net.Mail
Imports System.Web
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Web.Mail
Imports System.IO
Imports System.Drawing.Printing
Imports QRCoder
Imports System.Globalization.CultureInfo
Imports System.Security.Cryptography.X509Certificates

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Quotation_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so handler methods can bind to them with Handles clauses;
    ''' each field stays Nothing until it is assigned an instance.
    ''' </summary>
    Friend WithEvents RB_Services As RadioButton
    Friend WithEvents L_Order_Number As Label
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents P_Split_Charges As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents T_Total_Money As TextBox
    Friend WithEvents DG_FAST_HEADER As DataGridView
    Friend WithEvents P_Certificate As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Appraised_Price As TextBox
    Friend WithEvents CB_Card As CheckBox
    Friend WithEvents Label38 As Label
    Friend WithEvents T_Mobile_Certificate As TextBox
    Friend WithEvents T_Name_Certificate As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents B_Print_Certificate As Button
    Friend WithEvents CB_Include_Price As CheckBox

    Public Remodel_Push_Sales_Flag As String

    Private TQTy As String
    Private Total_Before_Discount As String
    Dim MS As System.IO.MemoryStream
    Private sql As String
    Private sql2 As String
    Private sql3 As String
    Private Rest_API As String


    Private Sales_Sql As String
    ''' <summary>
    ''' Dim at class level makes these Private; each starts as Nothing and must be created before
    ''' use.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim con2 As SqlClient.SqlConnection
    Dim con3 As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim cmd2 As SqlClient.SqlCommand
    Dim cmd3 As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim adp2 As SqlClient.SqlDataAdapter
    Dim adp3 As SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Public fields can be read or assigned directly by any class holding a reference to the form.
    ''' Because they are Strings, numeric ones such as Price or Balance_Before carry text like
    ''' "12.5" that must be converted before arithmetic.
    ''' </summary>
    Public Stock_Id As String
    Public Stock_Purity As String
    Public Stock_Description As String
    Public Service_Item_Flag As String
    Public Remodel_Order_Flag As String
    Public Repair_Push_Sales_Flag As String
    Public Repair_Order_Flag As String
    Public Shopify_Order_ID As String
    Public Shopify_Order_Name As String
    Public Shopify_Flag As String
    Public Balance_After_Gold As String
    Public Balance_Before_Gold As String
    Public Receiver As String
    Public I_ID As String
    Public C_ID As String
    Public CT_ID As String
    Public S_ID As String
    Public Weight_Diamond_A As String
    Public Weight_Diamond_b As String
    Public Weight_OS As String
    Public Quality_Diamond As String
    Public Type_Stone As String
    Public Number_Stone As String
    Public Skip_Weight_Calculations As String
    Public Wholesaler As String
    Public MOF As String
    Public Barcode As String
    Public Client_Discount As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Mobile As String
    Public Email As String
    Public Address As String
    Public Price As String
    Public Price_WS As String
    Public Cost_Price As String
    Public Cost_Extra As String
    Public Final_Price As String
    Public Item_Discount As String
    Public Warehouse As String
    Public Source As String
    Public Payment_Method As String
    Public O_ID As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Sold_Counter As String
    Public Counter As String
    Public Entry_date As String
    Dim Temp As String
    Private Check_Stop_Discount As String
    Private x As String
    Private Stock_Type As String
    Private Inventory_Type As String
    Private Row As String
    Private Column As String


    Private Header As String
    Private Header_Row As String
    Private Category As String
    Private Sub_Category As String
    Private Catg_ID As String

    Private Gold_Selling_Price_Gram As String
    Private Gold_Labor_Selling_Price_Gram As String
    Private Gold_Labor_Cost_Price_Gram As String

    Private Certificate_Flag As String

    Private Sell_Stone_Per_Piece As String
    Private Parcel As String

    Private NoStones_Flag As String
    Private SMS_Template As String
    Private Invoice_Text As String

    Private Gold_Weight As String
    Private Silver_Weight As String
    Private Platinum_Weight As String

    Private Margin_Profit As String
    Private Access_Right As String
    Private C_ID_BC As String
    Private SO_ID_BC As String
    Private Total_Excise_Tax As String
    Private Total_State_Tax As String
    Private Total_Additional_Tax As String
    Private Total_After_Tax As String
    Private Tax_On_Net_Profit As String

    Private Appraisal_Details As String
    Private Appraisal_Remarks As String
    Private Ingredients As String
    Private Default_Discount As String

    Private Secondary_Currency_Flag As String

    Private Service_ID As String

    Private VAT_Percentage As String
    Private VAT_Amount As String
    Private Bulk_Weight_String As String
    Private Weight_995 As String
    Private T_Equivalent_Gold_18K As String
    Private T_Equivalent_Silver As String
    Private T_Equivalent_Platinum As String
    Private Total_Gold As String
    Private Total_Money As String
    Private Money_Selling_Price As String


    ''' <summary>
    ''' One of the few fields not typed as String. It is an Integer and starts at 0.
    ''' </summary>
    Private Rows_Count As Integer

    Private Cert_Stock_Type As String
    Private Cert_Weight As String

    ''' <summary>
    ''' These have no As clause, so at member level they are Object fields holding the String "0".
    ''' That form compiles only with Option Strict Off.
    ''' </summary>
    Dim Save_Invoice_Flag = "0"
    Dim Save_Flag = "0"

    Private Ingredients2 As String

    Private Dynamic_Pricing As String
    Private Rapnet_Selling_Price_Carat As String

    Dim buffer As String

    Private Exclude_Flag As String

    ''' <summary>
    ''' Also declared without an As clause, so it is an Object that starts as Nothing.
    ''' </summary>
    Dim Lock_Selling_Price_Per_Gram_Change

    ''' <summary>
    ''' Both names share the As Boolean clause, so each starts as False.
    ''' </summary>
    Dim blOpen_C, blOpen_C1 As Boolean
    Public Admin_Approval As String    'SAVE Red APPROVALS IF FOUND

    Private TotalCarat As String

    Private Calculated_Labor_Cost_Price As String
    Private Calculated_Labor_Selling_Price As String

    ''' <summary>
    ''' A single shared SqlTransaction. A command whose connection has this transaction pending must
    ''' have its Transaction property set to it, or executing the command throws. Any work meant to
    ''' commit or roll back together has to go through this one object.
    ''' </summary>
    Private transaction As System.Data.SqlClient.SqlTransaction
    Private Transaction_Failed As String

    Private Loyalty_SMS_Flag As String

    Dim Mob As String

    Public Inventory_Color As String
    Public Inventory_Size As String
    ''' <summary>
    ''' Both names share the As Boolean clause and start as False.
    ''' </summary>
    Dim blRtsEnabled_C, blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' Public and Nothing until a SerialPort is created and assigned, so it must be checked or
    ''' initialised before it is opened or written to.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort

    Public Country As String
    Public Total_Price As String

    Public Check_Trigger As String      'CLICK ON A CELL IN DGV TO OPEN EDIT

    'THIS IS PAYMENT METHOD COMBINE
    Public Payment_Type As String
    Public Shopify_Payment_Type As String

    Public Card_Type_Selected As String
    ''' <summary>
    ''' These fields are typed from the DPFP namespaces and start as Nothing until instances are
    ''' assigned.
    ''' </summary>
    Private Verificator As DPFP.Verification.Verification
    Private Capturer As DPFP.Capture.Capture
    Private Enroller As DPFP.Processing.Enrollment
    Private Template As DPFP.Template
    Private Stock_Qty_Now As String
    Private Unit_Cost_Price As String
    Private Unit_Selling_Price As String
    Private Bulk_Weight As String
    Private Bulk_Qty As String
    ''' <summary>
    ''' Created when the form is constructed, so this starts as an empty table rather than Nothing
    ''' and has no columns until some are added.
    ''' </summary>
    Private ds_Gems As New DataTable

    'IF DETAILS FLAG IS CHOOSEN
    Public dsDetails As New DataTable

    ''' <summary>
    ''' Starts as an empty list, so code reading it gets zero items until entries are added.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)


    Private Migrated_INV_ID As String
    Private Migrated_Flag As String
    Private Migrated As String              '****************************DO NOT REMOVE IT IS APPEARING FROM STOCK_2_STOCK TABLE TO HANDLE ERRORS
    Private Decoded_Ref As String
    Private Sub_Category_Decoded As String
    Private Carat As String
    Private Loss As String


    Private Stock_Qty As String


    Private Fixed_Cost_Price As String
    Private Labor_Cost_Price As String
    Private Labor_Selling_Price As String
    Private Item_Type As String
    Private Stock_Type2 As String
    Private Gold_Weight2 As String
    Private Loss2 As String


    Private Fixed_Cost_Price_Flag As String
    Private Fixed_Selling_Price_Flag As String
    Private Fixed_Selling_Price As String

    Private Total_Balance As String
    Private Total_Debit As String
    Private Total_Credit As String


    Private Buying_Price_Gram As String
    Private Selling_Price_Gram As String
    Private Tagged_Weight As String

    Private Bulk_ID As String


    Private SMS_Body As String
    Private SMS_BODY2 As String

    Private Equivalent_Gold_18K As String
    Private Equivalent_Silver_952 As String
    Private Equivalent_Platinum As String
    Private Total_Labor As String
    Private Total_Diamonds_Stones As String

    Private Overall_Cost As String
    Private Overall_Selling As String

    Public Order_Return_Flag As String

    Public Weight_Gold_Invoice As String

    Private Col1 As String
    Private Col2 As String
    Private Col3 As String
    Private Col4 As String
    Private Col5 As String
    Private Col6 As String

End Class
