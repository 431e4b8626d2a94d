' Declares the controls and form-wide state for a production-entry form: inputs for adding a
' service line (supplier, service type, per-stone setting price, stone count, cost, selling), a
' services grid, cost and selling totals, quantity, product status and a save button. The
' declarations also hold the shared ADO.NET objects, IDs, flags and balance snapshots. Because
' every value here is a class-level field, one method can set a value and another method can read
' it later. Most amounts, balances and flags are typed String, so any arithmetic or test on them
' needs an explicit conversion.
Imports System.Data.SqlClient
Imports DevExpress
Imports System.IO
Imports Seagull.BarTender.Print

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Production
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses anywhere in this partial class bind to these
    ''' controls' events, and lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents T_Service_Supplier_Name As TextBox
    Friend WithEvents L_Setting_Price_Per_Stone As Label
    Friend WithEvents T_Setting_Price_Per_Stone As TextBox
    Friend WithEvents CB_SERVICE_TYPE As ComboBox
    Friend WithEvents Label47 As Label
    Friend WithEvents T_Service_Cost As TextBox
    Friend WithEvents T_Settings_Stones_Count As TextBox
    Friend WithEvents L_Settings_Stones_Count As Label
    Friend WithEvents B_Add_Service As Button
    Friend WithEvents DG_Services As DataGridView
    Friend WithEvents DataGridViewButtonColumn3 As DataGridViewButtonColumn
    Friend WithEvents T_Service_Selling As TextBox
    Friend WithEvents BP_Search2 As Button
    ''' <summary>
    ''' Totals are stored as TextBox text, so any code that sums or compares them has to parse the
    ''' text first.
    ''' </summary>
    Friend WithEvents T_Total_Service_Selling As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents T_Total_Service_Cost As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents T_EQUIV_WEIGHT_GRAMS As TextBox
    Friend WithEvents T_Total_Stones As TextBox
    Friend WithEvents T_TOTAL_CARATS As TextBox
    Friend WithEvents T_TOTAL_STONES_SELLING As TextBox
    Friend WithEvents T_TOTAL_STONES_COST As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents T_Qty As TextBox
    Friend WithEvents B_Save As Button
    Friend WithEvents CB_Product_Status As ComboBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TabPage4 As TabPage

    ''' <summary>
    ''' Three parallel sets of query text, connection, command and adapter let up to three separate
    ''' queries be held at once. Each field keeps the last object assigned to it until a later call
    ''' replaces it.
    ''' </summary>
    Dim sql As String
    Dim sql2 As String
    Dim sql3 As String
    Dim S_ID_Filter As String
    Dim con As SqlConnection
    Dim con2 As SqlConnection
    Dim con3 As SqlConnection
    Dim cmd As SqlCommand
    Dim cmd2 As SqlCommand
    Dim cmd3 As SqlCommand
    Dim adp As SqlDataAdapter
    Dim adp2 As SqlDataAdapter
    Dim adp3 As SqlDataAdapter
    Public PO_Directory As String
    Public Inventory_Directory As String
    Public SMS_BODY As String
    Public SMS_Total As String
    Public Gold_Buying_18K_Real As String
    Public Gold_Selling_18K As String
    Public Supplier_C_ID As String
    Public Stock_Description As String
    Public Imported_Barcode As String
    Public Added_S_ID As String
    Public Added_Import_Flag As String
    Dim Production_Default_Supplier_Name As String
    Dim Production_Default_S_ID As String
    Dim Description As String
    Public CT_ID As String
    Public Revoke_Flag As String
    Public Bulk_ID As String
    Public Directory As String
    Public File_Name As String
    Public C_ID As String
    Public Mobile As String
    Public Receiver As String 'Name of Supplier / Client
    Public S_ID As String
    Public NOT_NEW As String
    Public Address As String
    Public MOF As String 'Mode Of Finance
    Public Save_Flag As String
    Public Supplier_C_ID_Others As String
    Public Supplier_C_ID_Stones As String
    Public External_Ref_Number As String
    Public Import_Barcode As String
    Public Import_Carat_Flag As String
    Public Pruchase_Price_Carat_After_Discount As String
    Public Selling_Price_Carat_After_Discount As String
    Public NoUpdate As String
    Dim Imported_Carat As String
    Dim Imported_Stone_Count As String
    Dim Sell_Stone_Per_Piece As String
    ''' <summary>
    ''' In SqlClient, any command run on a connection with an open local transaction must have this
    ''' object assigned to its Transaction property. Otherwise ExecuteNonQuery and similar calls
    ''' throw InvalidOperationException.
    ''' </summary>
    Dim transaction As SqlTransaction
    Dim Transaction_Failed As String
    Dim Current_Status As String
    Dim Created_Counter As String
    Dim Duplicate_Flag As String
    Dim Entry_Date As String
    ''' <summary>
    ''' These before and after snapshots of the supplier's balances are held as text, so each must
    ''' be converted before being added or subtracted.
    ''' </summary>
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID As String
    Dim P_ID As String
    Dim Prefix_Id As String
    Dim Prefix As String
    Dim Next_Ref As String
    Dim SC_ID As String
    ''' <summary>
    ''' This dialog is declared without WithEvents, so Handles clauses cannot bind to its events.
    ''' Handlers would have to be attached with AddHandler.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog
    Public Balance_Before_USD As String
    Public Balance_After_USD As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String
    Public PO_ID As String
    ''' <summary>
    ''' This auto-implemented property has a hidden backing field and starts as False on each new
    ''' instance.
    ''' </summary>
    Public Property Checked As Boolean
    Dim BARCODE As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim Barcode_Ref_Number As String
    Dim I_ID As String
    Dim Total_Cost_Gold As String
    Dim Extra_Gold_Loss_Revenue As String
    Dim Total_Selling_Gold As String
    Dim Total_Cost_Other As String
    Dim Total_Selling_Other As String
    Dim Total_Cost_Stone As String
    Dim Total_Selling_Stone As String
    Dim Total_Gold As String
    Dim Total_Silver As String
    Dim Total_Platinum As String
    Dim Message_Body As String
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim create_Product As String
    Dim Existing_Ref As String
    Dim Finish_Flag As String
    ''' <summary>
    ''' Unlike the other totals, this one is an Integer, so it starts at 0 rather than Nothing and
    ''' can be used in arithmetic without parsing.
    ''' </summary>
    Public Total_Stones As Integer
    Dim Value_Temp As String

    Dim Post_Status As String
    Dim MyURLLINK As String
    Public Email As String
    Public Show_Prod_Sheet As String
    ''' <summary>
    ''' This integer starts at 0 on each new form instance and keeps its value between calls until
    ''' it is reassigned.
    ''' </summary>
    Dim Row_Num As Integer


    Dim Prod_Loss_Benefit As String
    Dim Final_Weight As String
    Dim Loaded_S_ID As String
    Dim Loaded_Supplier_Name As String
    Public Stock_Type_Gold As String

End Class
