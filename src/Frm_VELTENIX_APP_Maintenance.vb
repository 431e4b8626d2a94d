' Declares this form's shared state: SQL Server connection objects, text holders, three serial
' ports with Boolean flags, and three identifier strings, none initialized here.
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.IO.Ports
Imports Newtonsoft.Json
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json.Formatting
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_VELTENIX_APP_Maintenance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private sql As String
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Private TargetDT As DataTable
    Private Result As String
    ''' <summary>
    ''' Brackets are needed because Type is a Visual Basic keyword.
    ''' </summary>
    Private [Type] As String
    Private buffer As String

    Dim Com_Port As String
    Dim com1 As SerialPort
    Dim ComPort As SerialPort
    ''' <summary>
    ''' These four flags start False until assigned.
    ''' </summary>
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean

    ''' <summary>
    ''' Public, unlike the other two ports, so code outside the form can reach it.
    ''' </summary>
    Public comPort1 As SerialPort

    Dim P_ID As String
    Dim Category As String
    Dim ID As String

End Class
