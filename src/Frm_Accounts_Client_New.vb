' Declares the controls and shared fields of a Windows Forms client-account screen. It has text
' boxes for town, state, postcode, an Instagram handle, a secondary name and mobile, and default
' loss percentage and labor-per-gram values. It also has grids for secondary contacts and
' anniversaries and a panel holding a picture box. Form-level SQL objects, a fingerprint template
' and file-path strings are kept as fields so every method of the form can reach them.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports RestSharp
Imports DevExpress.Data
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Accounts_Client_New
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets their event handlers attach through Handles clauses.
    ''' </summary>
    Friend WithEvents Label21 As Label
    Friend WithEvents BP_utton4 As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Instagram As TextBox
    Friend WithEvents P_Camera_Finger As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_TOWN As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_STATE As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_POSTCODE As TextBox
    Friend WithEvents CB_Wholesaler As CheckBox
    Friend WithEvents B_Online_Access As Button
    Friend WithEvents VirtualServerModeSource1 As DevExpress.Data.VirtualServerModeSource
    Friend WithEvents Label2 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Default_Loss_Percentage As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Default_Labor_Per_Gram As TextBox
    Friend WithEvents BP_Add As Button
    Friend WithEvents T_Secondary_Name As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Secondary_Mobile As TextBox
    Friend WithEvents DG_Client_Secondary_List As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DTP_Date As DateTimePicker
    Friend WithEvents CB_Type As ComboBox
    Friend WithEvents DG_Client_Anniversay_List As DataGridView
    Friend WithEvents DataGridViewButtonColumn2 As DataGridViewButtonColumn
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents BP_Add_2 As Button

    Dim sql As String
    '============================
    ''sql connection
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Any event handler with a parameter named sender hides this field inside that handler.
    ''' </summary>
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    Dim Block_Client As String
    Dim BDAY_FLAG As String
    Dim Wholesaler As String

    ''' <summary>
    ''' The Public fields below can be set and read by code outside the form.
    ''' </summary>
    Public Receiver As String

    Public Template As DPFP.Template
    '=====================================
    Dim OpenFileDialog1 As OpenFileDialog
    Public Directory As String
    Public File_Name As String
    Public Client_ID As String
    Public C_Directory As String
    Public Source As String
    Dim Directory_Attachment As String
    Dim File_Attachment As String
    Dim Attachment_ID As String
    Dim Skip_Bill As String
    ''' <summary>
    ''' In ADO.NET a SqlTransaction is bound to one connection, so commands enlisted in it must use
    ''' that connection.
    ''' </summary>
    Dim transaction As SqlTransaction
    Dim Transaction_Failed As String
End Class
