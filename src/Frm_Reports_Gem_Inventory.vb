' Designer-generated half of a Windows Forms report form for gem inventory, declaring its buttons,
' labels and origin and treatment combo boxes. It also holds SQL Server data-access fields and
' public string fields that other code can set. The constructor builds the controls, and Dispose
' releases the designer's component container.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Seagull.BarTender.Print

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Reports_Gem_Inventory
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button3 As Button
    Friend WithEvents B_Load_To_Export_Odoo As Button
    Friend WithEvents B_Export_Report As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents CB_Origin As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CB_Stone_Treatment As ComboBox

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Print_Sql As String
    Public Receiver As String
    Public C_ID As String
    Public CT_ID As String
    Public SC_ID As String
    Public S_ID As String
    Dim MyBarcodeFilter As String

    ''' <summary>
    ''' InitializeComponent must run first, since the WithEvents controls stay Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone; components is Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
