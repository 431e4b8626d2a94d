' Declares the fields of a form whose Toggle controls, grouped by name prefix into reports,
' general, operations, accounting and tools, stand for the access options of a profile, together
' with New, Delete and Save buttons. The class-level ADO.NET fields at the end are shared by the
' form's methods for working with SQL Server, and the Imports lets SqlConnection, SqlCommand and
' SqlDataAdapter be named without their namespace.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Setup_Profile_Access_Details
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so the form's methods can attach to its events
    ''' through Handles clauses; renaming a field breaks any Handles clause that names it.
    ''' </summary>
    Friend WithEvents Rep_Dashboard As Toggle
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Rep_Date_Range_Access As Toggle
    Friend WithEvents Label39 As Label
    Friend WithEvents Rep_Clients As Toggle
    Friend WithEvents Reports As Toggle
    Friend WithEvents Rep_Suppliers As Toggle
    Friend WithEvents Rep_Expenses As Toggle
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Rep_Funds As Toggle
    ''' <summary>
    ''' B_Save is an iTalk_Button_1 while B_Delete and B_New are both iTalk_Button_2, so code that
    ''' treats the three buttons alike has to allow for two different types.
    ''' </summary>
    Friend WithEvents B_Save As iTalk.iTalk_Button_1
    Friend WithEvents B_Delete As iTalk.iTalk_Button_2
    Friend WithEvents B_New As iTalk.iTalk_Button_2
    Friend WithEvents Label45 As Label
    Friend WithEvents Gen_Print_Catalog As Toggle
    Friend WithEvents Label46 As Label
    Friend WithEvents Gen_Switch_Counters As Toggle
    Friend WithEvents ACCT_Accounts_Menu As Toggle
    Friend WithEvents Label47 As Label
    Friend WithEvents Op_Production As Toggle
    Friend WithEvents Label48 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents Gen_Override_Gold_Weight_Validation As Toggle
    Friend WithEvents Label49 As Label
    Friend WithEvents Gen_Block_Sales_Under_Cost As Toggle
    Friend WithEvents OP_Gold_Purchase As Toggle
    Friend WithEvents Label55 As Label
    Friend WithEvents Op_Remodel As Toggle
    Friend WithEvents Label53 As Label
    Friend WithEvents Op_Repairs As Toggle
    Friend WithEvents Label52 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Gen_Check_Status_Main_Screen As Toggle
    Friend WithEvents OP_Website As Toggle
    Friend WithEvents Label56 As Label
    Friend WithEvents OP_Appraisal As Toggle
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Gen_Cash_RV_PV As Toggle
    Friend WithEvents Tools_Gold_Purchase_Report As Toggle
    Friend WithEvents Tools_Sales_Report As Toggle
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Tools_Funds_Report As Toggle
    Friend WithEvents Tools_Repairs_Report As Toggle
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents OP_Update_Limited_Fields As Toggle
    Friend WithEvents Label63 As Label
    Friend WithEvents OP_Inventory_Update_Delete As Toggle
    Friend WithEvents Label66 As Label
    Friend WithEvents OP_Accounts_Scan_Only As Toggle
    Friend WithEvents Label65 As Label
    Friend WithEvents OP_Validation_Scan_Only As Toggle
    Friend WithEvents Label64 As Label
    Friend WithEvents OP_BackDated_Transaction As Toggle
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents Gen_Search_All_Warehouses As Toggle
    Friend WithEvents Label69 As Label
    Friend WithEvents Gen_Client_360 As Toggle

    ''' <summary>
    ''' Dim at class level makes these four fields Private to the form and shared by all of its
    ''' methods; none is created here, so each stays Nothing until some method assigns it, and a
    ''' later assignment replaces whatever an earlier method left in it.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The profiles list behind CB_Profile_Name: loadprofilecombo empties and refills this one table.
    ''' </summary>
    Dim ds_Profiles As New DataTable

    'END OF----------------------------------------------------------------------------------------------------------------------------------------------------OF END

End Class
