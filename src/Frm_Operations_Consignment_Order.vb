Imports System.Data.SqlClient
Imports System.IO
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports DevExpress.Utils.Frames


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, any method marked with a Handles clause on
    ''' them is wired when the field is assigned. Assigning a new instance detaches those handlers
    ''' from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BP_Scroll_Down As System.Windows.Forms.Button
    Friend WithEvents CB_Source As System.Windows.Forms.ComboBox
    Friend WithEvents DG_Menu As System.Windows.Forms.DataGridView
    Friend WithEvents B_Close As System.Windows.Forms.Button
    Friend WithEvents CB_Print_Invoice_Receipt As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents P_Split_Charges As System.Windows.Forms.Panel
    Friend WithEvents P_Split_Item_Discount As System.Windows.Forms.Panel
    Friend WithEvents T_New_Money_Price As System.Windows.Forms.TextBox
    Friend WithEvents B_Delete_Item_Money As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents B_Set_Disount_Money As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Gold_995 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Money As System.Windows.Forms.TextBox
    Friend WithEvents T_INVOICE_REMARKS As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CB_Split_Charges As System.Windows.Forms.CheckBox
    Friend WithEvents P_Buttons As System.Windows.Forms.Panel
    Friend WithEvents DG As DataGridView
    Friend WithEvents L_Balance As Label
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents CB_Secondary_Currency As CheckBox
    Friend WithEvents L_EXCHANGE_RATE As Label
    Friend WithEvents T_EXCHANGE_RATE As TextBox
    Friend WithEvents T_External_Ref_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Remaining As TextBox
    Friend WithEvents L_REMAINING As Label
    Friend WithEvents P_Dynamic_Pricing As Panel
    Friend WithEvents CB_Purity As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_DP_Diamonds As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents T_DP_Gold As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents B_DP_CANCEL As Button
    Friend WithEvents T_DP_Selling_Price As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_DP_Cost_Price As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_DP_Description As TextBox
    Friend WithEvents B_DO_Proceed As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Total_VAT As TextBox
    Friend WithEvents L_VAT As Label
    Friend WithEvents L_Total_Qty As Label
    Friend WithEvents P_Description As Panel
    Friend WithEvents T_Description As TextBox
    Friend WithEvents B_Update_Description As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total As TextBox
    Friend WithEvents L_Total As Label
    Friend WithEvents T_Total_TTC As TextBox
    Friend WithEvents L_Total_TTC As Label
    Friend WithEvents P_Bulk As Panel
    Friend WithEvents T_SELLING_PRICE_PER_GRAM As TextBox
    Friend WithEvents L_SELLING_PRICE_PER_GRAM As Label
    Friend WithEvents B_Proceed As Button
    Friend WithEvents T_Weight As TextBox
    Friend WithEvents L_Weight As Label
    Friend WithEvents T_Gold_Price_Per_Gram As TextBox
    Friend WithEvents L_Gold_Price_Per_Gram As Label
    Friend WithEvents CB_Invoice_Template3 As CheckBox
    Friend WithEvents CB_Invoice_Template2 As CheckBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CB_Location As ComboBox

    ''' <summary>
    ''' Command text is kept at form level, so a statement built in one method and run in another
    ''' depends on the order of calls. Any intervening assignment replaces the text.
    ''' </summary>
    Dim sql As String
    Dim sql2 As String
    Dim sql3 As String
    Dim Rest_API As String

    ''' <summary>
    ''' Three independent connections let separate queries run side by side. A single SqlConnection
    ''' allows only one open data reader at a time unless multiple active result sets are enabled.
    ''' </summary>
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim con3 As SqlConnection

    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim cmd3 As SqlCommand

    ''' <summary>
    ''' SqlDataAdapter.Fill opens its command's connection when it is closed and closes it
    ''' afterwards. If the connection is already open, Fill leaves it open.
    ''' </summary>
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    Dim adp3 As SqlDataAdapter
    ''' <summary>
    ''' In a Visual Basic declaration with several names and one As clause, every listed name gets
    ''' that type, so all five of these fields are String. Like every other String field here, they
    ''' are Nothing until assigned.
    ''' </summary>
    Public Repair_Order_Flag, Shopify_Order_ID, Shopify_Order_Name, Shopify_Flag, Balance_Before_Gold As String
    Public Receiver, I_ID, C_ID As String
    Public CT_ID, S_ID As String
    Public Weight_Diamond_A, Weight_Diamond_b, Weight_OS As String
    Public Quality_Diamond As String
    Public Type_Stone As String
    Public Number_Stone As String
    Public Sales_Counter As String
    Public MOF As String
    Public Barcode As String
    Public Client_Discount As String
    Public Balance_Before As String
    Public Balance_After As String
    Public Mobile As String
    Public Email As String
    Public Address As String
    Public Price As String
    Public Cost_Price As String
    Public Cost_Extra As String
    Public Final_Price As String
    Public Item_Discount As String
    Public Payment_Method As String
    Public O_ID As String
    ''' <summary>
    ''' Both names on this line are String fields. They stay Nothing until set, and
    ''' String.IsNullOrEmpty treats Nothing and an empty string alike.
    ''' </summary>
    Public Operation_Day, Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Counter As String
    Public Entry_date As String
    Dim Temp As String

    Dim Check_Stop_Discount As String
    Dim x As String
    Dim Stock_Type As String
    Dim Inventory_Type As String
    Dim Stock_Id As String
    Dim Stock_Description As String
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
    Dim NoStones_Flag As String
    Dim SMS_Template As String
    Dim Invoice_Text As String

    ''' <summary>
    ''' Metal weights are held as text. CDbl or Double.Parse on an empty string throws, so a blank
    ''' value has to be checked before conversion.
    ''' </summary>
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

    Dim Ingredients As String
    Dim Default_Discount As String

    Dim Secondary_Currency_Flag As String
    Dim Service_Item_Flag As String
    Dim Service_ID As String

    Dim VAT_Percentage As String
    Dim VAT_Amount As String

    Dim Bulk_Weight_String As String
    Dim Weight_995 As String
    ''' <summary>
    ''' All three names take the String type from the single As clause.
    ''' </summary>
    Dim T_Equivalent_Gold_18K, T_Equivalent_Silver, T_Equivalent_Platinum As String
    Dim Total_Gold As String

    Dim Total_Money As String
    Dim Money_Selling_Price As String
    Dim TQTy As String
    Dim Total_Before_Discount As String

    Public Remodel_Push_Sales_Flag As String

    Public Stock_Purity As String

    Public Remodel_Order_Flag As String

    Public Repair_Push_Sales_Flag As String

    Public Wholesaler As String
    Public Price_WS As String

    Public Source As String
    Public Sold_Counter As String

    Dim Certificate_Flag As String
    Dim Sell_Stone_Per_Piece As String
    Dim Parcel As String
    Dim Tax_On_Net_Profit As String
    Dim Appraisal_Details As String
    Dim Appraisal_Remarks As String

    Dim Warehouse As String
    ''' <summary>
    ''' This is the only Integer field in this block. It starts at 0 and keeps its last value
    ''' between calls, because nothing resets it per method.
    ''' </summary>
    Dim Rows_Count As Integer

    Dim Cert_Stock_Type As String
    Dim Cert_Weight As String
    Dim Balance_After_Gold As String


    Dim Ingredients2 As String

    Dim Dynamic_Pricing As String
    Dim sales_Sql As String

    ''' <summary>
    ''' A SqlTransaction is bound to the connection that began it. A command on con2 or con3 cannot
    ''' enlist in a transaction started on con, and executing on the transaction's own connection
    ''' requires setting the command's Transaction property.
    ''' </summary>
    Dim transaction As SqlTransaction

    Public Inventory_Color As String
    Public Inventory_Size As String

    Private Rapnet_Selling_Price_Carat As String
    Dim buffer As String
    ''' <summary>
    ''' Both Boolean fields start as False until code sets them.
    ''' </summary>
    Private blOpen_C, blOpen_C1 As Boolean

    Dim Calculated_Labor_Cost_Price, Calculated_Labor_Selling_Price As String

    Public Country, Total_Price As String

    Public Check_Trigger, Payment_Type, Shopify_Payment_Type, Card_Type_Selected As String


    ''' <summary>
    ''' The Verification, Capture, Enrollment and Template objects from the DPFP namespaces are held
    ''' across calls. They are Nothing until created, so any use before creation raises a
    ''' NullReferenceException.
    ''' </summary>
    Private Verificator As DPFP.Verification.Verification
    Private Capturer As DPFP.Capture.Capture
    Private Enroller As DPFP.Processing.Enrollment
    Private Template As DPFP.Template
    Dim Stock_Qty_Now As String
    Dim Unit_Cost_Price As String
    Dim Unit_Selling_Price As String
    Dim Bulk_Weight As String
    Dim Bulk_Qty As String


    ''' <summary>
    ''' All three names are String fields declared by one clause.
    ''' </summary>
    Dim Migrated_INV_ID, Migrated_Flag, Migrated As String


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
    ''' <summary>
    ''' Flags are stored as Strings and compared as text. Under the default Option Compare Binary, a
    ''' check against one spelling does not match a different casing or surrounding spaces.
    ''' </summary>
    Dim Fixed_Cost_Price_Flag, Fixed_Selling_Price_Flag, Fixed_Selling_Price As String
    Dim Total_Balance As String
    Dim Total_Debit As String
    Dim Total_Credit As String
    Dim Buying_Price_Gram, Selling_Price_Gram, Tagged_Weight As String

    Dim Bulk_ID As String
    Dim SMS_Body As String
    Dim SMS_BODY2 As String
    ''' <summary>
    ''' Equivalent metal amounts are text here too and need conversion before they are summed.
    ''' </summary>
    Dim Equivalent_Gold_18K As String
    Dim Equivalent_Silver_952 As String
    Dim Equivalent_Platinum As String

    Dim Total_Labor As String
    Dim Total_Diamonds_Stones As String
    Dim Overall_Cost As String
    Dim Overall_Selling As String

    ''' <summary>
    ''' This field is Public, so it can be set on the instance before its methods run. Its initial
    ''' value is Nothing.
    ''' </summary>
    Public Order_Return_Flag As String

    Public Weight_Gold_Invoice As String
    Dim Col1 As String
    Dim Col2 As String
    Dim Col3 As String
    Dim Col4 As String
    Dim Col5 As String
    Dim Col6 As String
End Class
