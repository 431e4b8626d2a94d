' Keeps the consignment order form's shared state (string flags holding "0" or "1", data tables
' and a currency list), builds the form's controls on creation and releases them on disposal.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.Mime.MediaTypeNames
Imports Newtonsoft.Json

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim MS As New MemoryStream
    Private Save_Invoice_Flag = "0"
    Private Save_Flag = "0"
    Dim Transaction_Failed As String = "0"
    Dim Exclude_Flag As String = "0"
    Dim Lock_Selling_Price_Per_Gram_Change = "1"
    Public Admin_Approval As String = "0"
    Dim ds_Gems As New DataTable
    Public dsDetails As New DataTable
    Dim currencies As New List(Of CurrencyInfo)

    ''' <summary>
    ''' Creates the designer-defined controls before any other code can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not when called with disposing
            ' set to False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still disposes even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
