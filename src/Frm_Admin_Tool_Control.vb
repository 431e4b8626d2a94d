' Declares one part of a designer-generated partial form class: its labels, toggles, a text box
' and buttons, plus form-level fields for SQL Server access, serial-port state and a fixed folder
' path; this part holds declarations only, with no methods.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Net.Mail
Imports Microsoft.VisualBasic.FileIO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Admin_Tool_Control
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind directly to these controls' events.
    ''' </summary>
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents TG_Add_Warehouse_On_Common_Forms As Toggle
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents TG_Website_Sell_To_Source_Warehouse As Toggle
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents TG_Color_Size_Quotation As Toggle
    Friend WithEvents TG_Client_Anniversary_List As Toggle
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents TG_Client_Secondary_List As Toggle
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents B_Align_Sellings As System.Windows.Forms.Button
    Friend WithEvents B_Allign_Production_Costs As System.Windows.Forms.Button
    Friend WithEvents B_Allign_Production_Costs_Sellings As System.Windows.Forms.Button
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents T_Silver_Ounce As System.Windows.Forms.TextBox
    Friend WithEvents B_Align_Silver_Cost_Selling As System.Windows.Forms.Button

    ''' <summary>
    ''' A plain Dim at class level is Private, and these objects are shared by every method of the
    ''' form.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim TargetDT As DataTable
    Private Result As String
    ''' <summary>
    ''' Brackets are needed because Type is a reserved word in Visual Basic.
    ''' </summary>
    Private [Type] As String
    Dim buffer As String
    Dim Com_Port As String
    Dim com1 As SerialPort
    Dim ComPort As SerialPort
    ''' <summary>
    ''' Boolean fields start as False until assigned.
    ''' </summary>
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Private Const BackofficeFolderPath As String = "C:\Backoffice"

    ''' <summary>
    ''' This is the only field here that code outside the class can reach.
    ''' </summary>
    Public comPort1 As SerialPort
    Private P_ID As String
    Private Category As String
    Private ID As String

End Class
