' Holds the designer-side part of a Windows Forms window: filter controls (supplier and category
' lists, a quantity radio button, a date range with an all-dates check box), two grids, buttons,
' shared SQL client fields and public ID strings. The constructor sets up the controls, and
' Dispose releases the component container before the base form.
Imports System.Data.SqlClient
#Disable Warning IDE1006 ' Naming Styles
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Reports_Inventory_Report_Sales_Team
#Enable Warning IDE1006 ' Naming Styles
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in this partial class bind to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents RB_QTY_Greater_Zero As System.Windows.Forms.RadioButton
    Friend WithEvents CB_Supplier As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents B_Close As System.Windows.Forms.Button
    Friend WithEvents CB_S_Category As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_ALL_DATES As System.Windows.Forms.CheckBox
    Friend WithEvents DTP_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DTP_TO As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As System.Windows.Forms.Button

    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim Con2 As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Public fields, so code outside the form can read or assign them directly on an instance.
    ''' </summary>
    Public Receiver As String
    Public C_ID As String
    Public CT_ID As String
    Public SC_ID As String
    Public S_ID As String

    ''' <summary>
    ''' InitializeComponent runs first so the control fields are set up before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is released only on explicit disposal (disposing True) and only when
            ' one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
