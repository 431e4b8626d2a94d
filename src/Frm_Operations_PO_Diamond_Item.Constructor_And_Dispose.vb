' Constructs the form's designer controls, releases its component container on disposal, and
' declares form-wide flags and file dialogs.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports Microsoft.Web.WebView2.Core
Imports RestSharp
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports QRCoder
Imports DevExpress.LookAndFeel
Imports Seagull.BarTender.Print
Imports System.Web
Imports System.Drawing.Drawing2D
Partial Public Class Frm_Operations_PO_Diamond_Item
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim OpenFileDialog1 As New OpenFileDialog()
    Dim OpenFileDialog2 As New OpenFileDialog()
    Dim Trigger_Discount As Integer = 1
    Dim Trigger_Discount_WS As Integer = 1
    ''' <summary>
    ''' Flags are strings starting at "0", not Booleans; Public ones can be set from outside the
    ''' form.
    ''' </summary>
    Public Total_Services_Selling As String = "0"
    Public Check_Stones_Other_Details As String = "0"
    Dim Transaction_Failed As String = "0"
    ''' <summary>
    ''' Both start False, so the form opens outside drag and crop modes.
    ''' </summary>
    Public isDragging As Boolean = False
    Public isCropMode As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing True), not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base Form still disposes even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
