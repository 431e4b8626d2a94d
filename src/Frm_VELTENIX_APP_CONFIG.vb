' Declares fields for one part of a designer-generated partial form: a toggle control, private
' SQL, serial-port, flag and string fields, and two public fields that other code can reach.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports RestSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_VELTENIX_APP_CONFIG
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this toggle's events.
    ''' </summary>
    Friend WithEvents TG_Services_Extended_Screen As Toggle

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim TargetDT As DataTable
    Dim Result As String
    ''' <summary>
    ''' Brackets escape the keyword Type.
    ''' </summary>
    Dim [Type] As String
    Dim buffer As String
    Dim Com_Port As String
    Dim com1 As SerialPort
    Dim ComPort As SerialPort
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Public Return_Default_Warehouse As Object
    Public comPort1 As IO.Ports.SerialPort
    ''' <summary>
    ''' All three names are typed String.
    ''' </summary>
    Dim P_ID, Category, ID As String

End Class
