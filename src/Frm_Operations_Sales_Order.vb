' Declares the form's controls and the form-level state that the sales-order logic shares. All of
' it is fields with no methods. Controls are declared WithEvents, so handlers with matching
' Handles clauses attach and detach whenever a field is reassigned. Most values that read as
' numbers are held as String, so any arithmetic must convert them first. Object fields start as
' Nothing until code assigns them, and must be assigned before first use.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web
Imports Newtonsoft.Json
Imports System.IO
Imports RestSharp
Imports System.Text.RegularExpressions
Imports Microsoft.Web.WebView2.Core
Imports System.ComponentModel
Imports System.Threading
Imports DPFP.Capture
Imports DPFP.Verification
Imports DPFP.Processing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with a Handles clause on this field hook up automatically.
    ''' Assigning a new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents CB_Stop_Sales_TAX As CheckBox
    Friend WithEvents T_SELLING_PRICE_PER_GRAM As TextBox
    Friend WithEvents L_SELLING_PRICE_PER_GRAM As Label
    Friend WithEvents CB_Invoice_Template3 As CheckBox
    Friend WithEvents CB_Invoice_Template2 As CheckBox
    Friend WithEvents P_Dynamic_Pricing As Panel
    Friend WithEvents T_DP_Selling_Price As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_DP_Cost_Price As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_DP_Description As TextBox
    Friend WithEvents B_DO_Proceed As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents B_DP_CANCEL As Button
    Friend WithEvents T_DP_Diamonds As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_DP_Gold As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Remaining As TextBox
    Friend WithEvents L_REMAINING As Label
    Friend WithEvents P_Discount_On_Total As Panel
    Friend WithEvents T_NEW_TOTAL As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents B_APPLY_NEW_DISCOUNT As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents CB_Purity As ComboBox
    Friend WithEvents L_Price_Secondary As Label
    Friend WithEvents T_Price_Secondary As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CB_Location As ComboBox
    Friend WithEvents CB_Print_Invoice_Receipt2 As CheckBox
    Friend WithEvents B_Search As Button
    Friend WithEvents T_DP_Loss As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CB_Send_Whatsapp As CheckBox
    ''' <summary>
    ''' Because this BackgroundWorker is WithEvents, handlers for its events can be bound with
    ''' Handles. Its DoWork runs on a thread-pool thread, so any control access from there must be
    ''' marshalled back to the UI thread.
    ''' </summary>
    Friend WithEvents rfidReaderBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label32 As Label
    Friend WithEvents T_Suffix As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_Prefix As TextBox
    Friend WithEvents T_Barcode_Encoded As TextBox
    Friend WithEvents L_Encoded As Label
    Friend WithEvents L_Status As Label

    ''' <summary>
    ''' Class-level Dim fields are Private to the class. Unlike the Public fields below, they cannot
    ''' be set by code that only holds a reference to the form.
    ''' </summary>
    Dim TQTy As String
    Dim Total_Before_Discount As String
    ''' <summary>
    ''' In a VB.NET multi-name declaration, the As clause applies to every name. All four are String
    ''' and start as Nothing.
    ''' </summary>
    Dim sql, sql2, sql3, Rest_API As String
    Dim Sales_Sql As String
    ''' <summary>
    ''' These connections, commands and adapters start as Nothing. Each must be created before it is
    ''' opened or executed, or a NullReferenceException follows.
    ''' </summary>
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    ''' <summary>
    ''' Public String fields can be read and written by any code that holds the form instance.
    ''' Values set from outside this class are visible here on the next read.
    ''' </summary>
    Public Remodel_Push_Sales_Flag As String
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
    ''' <summary>
    ''' String fields that are never assigned hold Nothing, not an empty string. Comparing one with
    ''' = "" is still True in VB, but calling a method on it such as .Trim throws.
    ''' </summary>
    Dim Temp As String
    Dim Check_Stop_Discount As String
    Dim x As String
    Dim Stock_Type As String
    Dim Inventory_Type As String
    Dim Row As String
    Dim Column As String
    Dim Header As String
    Dim Header_Row As String
    Dim Category As String
    Dim Sub_Category As String
    Dim Catg_ID As String
    Dim Gold_Selling_Price_Gram As String
    Dim Gold_Labor_Selling_Price_Gram As String
    Dim Gold_Labor_Cost_Price_Gram As String
    Dim ClientName As String
    Dim Certificate_Flag As String
    Dim Sell_Stone_Per_Piece As String
    Dim Parcel As String
    Dim NoStones_Flag As String
    Dim SMS_Template As String
    Dim Invoice_Text As String
    Dim Gold_Weight As String
    Dim Silver_Weight As String
    Dim Platinum_Weight As String
    Dim Margin_Profit As String
    Dim Access_Right As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim Total_Excise_Tax As String
    Dim Total_State_Tax As String
    Dim Total_Additional_Tax As String
    Dim Total_After_Tax As String
    Dim Tax_On_Net_Profit As String
    Dim Appraisal_Details As String
    Dim Appraisal_Remarks As String
    Dim Ingredients As String
    Dim Default_Discount As String
    Dim Secondary_Currency_Flag As String
    Dim Service_ID As String
    Dim VAT_Percentage, VAT_Amount As String
    Dim Bulk_Weight_String As String
    Dim Weight_995 As String
    ''' <summary>
    ''' All three names here are Strings, separate from the similarly named fields declared further
    ''' down.
    ''' </summary>
    Dim T_Equivalent_Gold_18K, T_Equivalent_Silver, T_Equivalent_Platinum As String
    Dim Total_Gold As String
    Dim Total_Money As String
    Dim Money_Selling_Price As String
    ''' <summary>
    ''' Unlike most counters here, this one is an Integer, so it starts at 0 rather than Nothing.
    ''' </summary>
    Dim Rows_Count As Integer
    Dim Cert_Stock_Type As String
    Dim Cert_Weight As String
    Dim Ingredients2 As String
    Dim Dynamic_Pricing As String
    Dim Rapnet_Selling_Price_Carat As String
    Dim buffer As String
    ''' <summary>
    ''' Both flags start False until assigned.
    ''' </summary>
    Dim blOpen_C, blOpen_C1 As Boolean
    Dim TotalCarat As String
    Dim Calculated_Labor_Cost_Price As String
    Dim Calculated_Labor_Selling_Price As String
    ''' <summary>
    ''' The transaction stays Nothing until a connection begins one. Commands that run under it must
    ''' be given this object and the same connection.
    ''' </summary>
    Dim transaction As SqlTransaction
    Dim Loyalty_SMS_Flag As String
    Dim Mob As String
    ''' <summary>
    ''' Both names are Public Strings and can be set from outside the form.
    ''' </summary>
    Public Inventory_Color, Inventory_Size As String
    ' The status code returned from a command execution
    ''' <summary>
    ''' Starts at False until set.
    ''' </summary>
    Dim rfidReaderConnectionStatus As Boolean
    ''' <summary>
    ''' Both flags are Boolean and start False.
    ''' </summary>
    Dim blRtsEnabled_C, blRtsEnabled_C1 As Boolean
    ''' <summary>
    ''' The port object is Nothing until created. Opening it, or reading or writing through it,
    ''' requires a created instance.
    ''' </summary>
    Public comPort1 As IO.Ports.SerialPort
    Public Country As String
    Public Total_Price As String
    Public Check_Trigger As String
    Public Payment_Type As String
    Public Shopify_Payment_Type As String
    Public Card_Type_Selected As String
    ''' <summary>
    ''' The verification, capture, enrollment and template objects are all Nothing until
    ''' constructed. Capture events only arrive after the Capture object exists and its event
    ''' handler has been set.
    ''' </summary>
    Private Verificator As DPFP.Verification.Verification
    Private Capturer As DPFP.Capture.Capture
    Private Enroller As DPFP.Processing.Enrollment
    Private Template As DPFP.Template
    ''' <summary>
    ''' In this declaration every name is a String, including the quantity and price fields. Any
    ''' arithmetic on them must convert them to a numeric type first.
    ''' </summary>
    Dim Stock_Qty_Now, Unit_Cost_Price, Unit_Selling_Price, Bulk_Weight, Bulk_Qty As String
    Dim Migrated_INV_ID As String
    Dim Migrated_Flag As String
    Dim Migrated As String
    Dim Decoded_Ref As String
    Dim Sub_Category_Decoded As String
    Dim Carat As String
    Dim Loss As String
    Dim Stock_Qty As String
    Dim Fixed_Cost_Price As String
    Dim Labor_Cost_Price As String
    Dim Labor_Selling_Price As String
    Dim Item_Type As String
    Dim Stock_Type2 As String
    Dim Gold_Weight2 As String
    Dim Loss2 As String
    Dim Fixed_Cost_Price_Flag As String
    Dim Fixed_Selling_Price_Flag As String
    Dim Fixed_Selling_Price As String
    Dim Total_Balance As String
    Dim Total_Debit As String
    Dim Total_Credit As String
    Dim Buying_Price_Gram As String
    Dim Selling_Price_Gram As String
    Dim Tagged_Weight As String
    Dim Bulk_ID As String
    Dim SMS_Body As String
    Dim SMS_BODY2 As String
    ''' <summary>
    ''' These are distinct from the T_Equivalent_ fields above. The same concept is held in two sets
    ''' of String fields.
    ''' </summary>
    Dim Equivalent_Gold_18K, Equivalent_Silver_952, Equivalent_Platinum As String
    Dim Total_Labor As String
    Dim Total_Diamonds_Stones As String
    ''' <summary>
    ''' Both totals are Strings and start as Nothing.
    ''' </summary>
    Dim Overall_Cost, Overall_Selling As String
    Public Order_Return_Flag As String
    Public Weight_Gold_Invoice As String
    ''' <summary>
    ''' All six column fields are Strings, since the single As clause covers every name listed.
    ''' </summary>
    Dim Col1, Col2, Col3, Col4, Col5, Col6 As String

End Class
