' Declares the form's controls and the form-level state its members share: SQL text, connection,
' command and adapter slots, and string fields for order, client and status values. Importing
' System.Data.SqlClient lets the SqlConnection, SqlCommand and SqlDataAdapter names resolve
' without qualification. The class is partial, so these declarations merge with the form's other
' parts into one type.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Setting_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets any method of this class attach to these controls' events through a
    ''' Handles clause, and Friend keeps them reachable from the rest of the assembly.
    ''' </summary>
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Discount As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents CB_Invoice_Settlement As CheckBox
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents T_Qty_Used As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents T_Barcode_Scan As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Barcode_Order_Number As TextBox
    Friend WithEvents B_Print_Order_Item As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Stones_Price As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents B_Load_Client As Button
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents B_Generate_Invoice As Button
    Friend WithEvents B_Discount As Button
    Friend WithEvents B_Delete_Setting_Order As Button
    Friend WithEvents B_Add_Item_Details As Button
    Friend WithEvents B_Add_Item As Button
    Friend WithEvents B_Update_Item As Button
    Friend WithEvents B_Delete_Item As Button
    Friend WithEvents B_Push_Status As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents P_Online_Status As Panel
    Friend WithEvents PB_QR_CODE As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents P_RED_GREEN As Panel
    Friend WithEvents CB_SMS_Notification As CheckBox
    Friend WithEvents B_Post_Status As Button
    Friend WithEvents CB_Email_Notification As CheckBox
    Friend WithEvents DG_Status As DataGridView
    Friend WithEvents DataGridViewButtonColumn4 As DataGridViewButtonColumn
    Friend WithEvents DTP_Expected_Delivery_Date As DateTimePicker
    Friend WithEvents CB_Status_Online As CheckBox
    Friend WithEvents Label26 As Label
    Friend WithEvents B_Update_Status_Online As Button

    ''' <summary>
    ''' In VB.NET one As clause covers every name in the list, so all three are String and start as
    ''' Nothing until assigned.
    ''' </summary>
    Dim sql, sql2, sql3 As String
    ''' <summary>
    ''' Public, so code outside the form that holds an instance can set or read these values
    ''' directly.
    ''' </summary>
    Public Balance_Before, Balance_After As String
    Public I_ID, Entry_Date_Time, Mobile, Receiver As String
    Public Entry_Date As String
    Dim Stone_Price, Total_Price As String
    ''' <summary>
    ''' These slots are shared by every member of the class, so an object assigned in one method
    ''' stays visible to the others until it is overwritten.
    ''' </summary>
    Dim con, con2, con3 As SqlConnection
    Dim cmd, cmd2, cmd3 As SqlCommand
    Dim adp, adp2, adp3 As SqlDataAdapter
    Public C_ID As String
    Dim Z_Order_Item_ID As String
    Public Order_Item_ID, Order_Item_Details_ID As String
    ''' <summary>
    ''' Integer fields such as this one and dis start at 0, not Nothing, before any assignment.
    ''' </summary>
    Dim Save_Operation As Integer
    Public Total_Weight_Grams As String
    Dim Bulk_ID, SMS_Body As String
    Dim dis As Integer
    Public S_ID As String
    Public Email As String
    Dim S_PID, S_PDescription, S_PEntry_Date As String
    Dim Value_Temp, Post_Status As String
    Dim MyURLLINK As String
    Dim Row_Num As Integer

End Class
