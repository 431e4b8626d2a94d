' Holds the sales order form's shared state fields, builds its designer controls in the
' constructor and releases them on dispose.
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim MS As New System.IO.MemoryStream

    ''' <summary>
    ''' These flags start as the text "0", except Lock_Selling_Price_Per_Gram_Change, which starts
    ''' as "1".
    ''' </summary>
    Dim Save_Invoice_Flag = "0"
    Dim Save_Flag = "0"
    Dim Exclude_Flag As String = "0"
    Dim Lock_Selling_Price_Per_Gram_Change = "1"

    Public Admin_Approval As String = "0"


    Dim Transaction_Failed As String = "0"


    Dim rfidReaderHandle As Integer = -1 ' Invalid handle value
    Dim rfidReaderCommandResult As Integer = -1 ' Invalid command result
    Dim rfidReaderCommandSuccessResult As Object = 0 ' Success

    Dim ds_Gems As New DataTable

    Public dsDetails As New DataTable

    Private currencies As New List(Of CurrencyInfo)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is released even if a component's Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
