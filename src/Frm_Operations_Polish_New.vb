' Declares the controls and per-instance state of a Windows Forms form, together with its
' constructor and disposal logic. The WithEvents control fields stay Nothing until the constructor
' runs InitializeComponent, so the constructor must finish before any control is touched. The SQL,
' pricing, order and contact fields live for as long as the form instance does, and every method
' of the form shares them. Dispose releases the components container and then hands over to the
' base Form.
Imports System
Imports System.Management
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.Encoding
Imports RestSharp
Imports System.Web
Imports System.Web.HttpUtility
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Security.Cryptography
Imports System.Data.DataTable
Imports System.Runtime.Remoting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports Newtonsoft.Json.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Polish_New
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls visible anywhere in the assembly. WithEvents lets handler
    ''' methods with Handles clauses receive their events, and assigning a new control to one of
    ''' these fields moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents B_Discount As System.Windows.Forms.Button
    Friend WithEvents B_Send_All_Pending_Orders As System.Windows.Forms.Button
    Friend WithEvents DataGridViewButtonColumn2 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents CB_Remark As System.Windows.Forms.CheckBox
    Friend WithEvents T_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents DG_FAST_HEADER As System.Windows.Forms.DataGridView
    Friend WithEvents T_Header_Row As System.Windows.Forms.TextBox
    Friend WithEvents CB_Extra_Print As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Settings_Balance As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Polish_Label As System.Windows.Forms.CheckBox
    Friend WithEvents T_Total_TTC As System.Windows.Forms.TextBox
    Friend WithEvents L_Total_TTC As System.Windows.Forms.Label
    Friend WithEvents T_Total_VAT As System.Windows.Forms.TextBox
    Friend WithEvents L_VAT As System.Windows.Forms.Label
    Friend WithEvents T_Selected_QTY As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents T_Selected_Description As System.Windows.Forms.TextBox
    Friend WithEvents CB_Print_Invoice_Receipt As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Print_A4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB_D_Employee As System.Windows.Forms.ComboBox
    Friend WithEvents BP_Capture_Image As System.Windows.Forms.Button
    Friend WithEvents PB_Image As System.Windows.Forms.PictureBox
    Friend WithEvents CB_Finish_Time As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label

    ''' <summary>
    ''' A field declared with Dim at class level is Private. Each form instance has its own copy,
    ''' and every method of that instance shares it.
    ''' </summary>
    Dim sql As String '<---- Command For the Database
    Dim sql2 As String '<---- Command For the Database
    Dim sql3 As String '<---- Command For the Database
    ''' <summary>
    ''' There are three matching sets of text, connection, command and adapter fields. Up to three
    ''' queries can therefore stay set up at the same time without one assignment replacing another.
    ''' </summary>
    Dim con As SqlClient.SqlConnection '<---- Connection Interface Between the Code and SQL SERVER
    Dim con2 As SqlClient.SqlConnection '<---- Connection Interface Between the Code and SQL SERVER
    Dim con3 As SqlClient.SqlConnection '<---- Connection Interface Between the Code and SQL SERVER
    Dim cmd As SqlClient.SqlCommand '<---- Commad that Interace with the Database
    Dim cmd2 As SqlClient.SqlCommand '<---- Commad that Interace with the Database
    Dim cmd3 As SqlClient.SqlCommand '<---- Commad that Interace with the Database
    Dim adp As SqlClient.SqlDataAdapter '<---- Temporary Save for the Databse (is like a template)
    Dim adp2 As SqlClient.SqlDataAdapter '<---- Temporary Save for the Databse (is like a template)
    Dim adp3 As SqlClient.SqlDataAdapter '<---- Temporary Save for the Databse (is like a template)
    ''' <summary>
    ''' These Public fields can be read and written by any code that holds a reference to this form
    ''' instance.
    ''' </summary>
    Public receiver As String
    Public x As String
    Public save_operation As Integer
    Public save_flag As Integer
    Public dis As Integer
    Public temp As Integer
    Public Row_Num As Integer
    Public Directory As String
    Public File_Name As String
    Public Country As String
    ''' <summary>
    ''' Only total1, US and LB are Double. Prices, quantities and the VAT percentage below are
    ''' Strings, so they must be converted before any arithmetic.
    ''' </summary>
    Dim total1 As Double
    Dim US As Double
    Dim LB As Double
    Dim Settings_Balance As String
    Dim Bulk_ID As String
    Dim SMS_Body As String
    Dim Price As String
    Dim Total_Price As String
    Dim Qty_Ordered As String
    Dim Qty_Finalized As String
    Dim P_O_ID As String
    Dim S_O_ID As String

    Dim Pending_Order_All As String

    Dim P_ID As String
    Dim Finish_Time As String

    Public Mobile As String
    Public Email As String
    Public Address As String
    Public MOF As String
    Public O_ID As String
    Public Image_Directory As String

    Dim S_PID As String

    Dim S_PDescription As String
    Dim S_PEntry_Date As String

    Dim E_ID As String

    Dim Value_Temp As String
    Dim Post_Status As String

    Dim MyURLLINK As String


    Dim VAT_Percentage As String
    Dim Skip_Flag As String

    ''' <summary>
    ''' InitializeComponent creates the designer controls. Code that uses a control field before
    ''' this call would find Nothing there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form releases its own resources even if disposing
        ' components throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed objects are
            ' left alone. components can be Nothing when no container was created, and the check
            ' avoids a null reference.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose has to run in both the disposing and the finalizing case, so it
            ' stays outside the If.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
