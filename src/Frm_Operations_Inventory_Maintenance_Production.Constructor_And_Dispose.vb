' Builds the form's controls in its constructor, releases designer components on disposal, and
' keeps shared fields whose string flags start as "0" and drag and crop flags start as False.
Imports System.Data.SqlClient
Imports DevExpress.Data.ExpressionEditor
Imports DevExpress.Pdf.Native.BouncyCastle.Crypto
Imports DevExpress.XtraRichEdit.Model
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Drawing2D
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Inventory_Maintenance_Production
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private OpenFileDialog1 As New OpenFileDialog
    Private OpenFileDialog2 As New OpenFileDialog

    Public Total_Services_Selling As String = "0"
    Public Check_Stones_Other_Details As String = "0"

    Private Transaction_Failed As String = "0"

    Private Stop_Changes As String = "0"

    Public isDragging As Boolean = False
    Public isCropMode As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, not during finalization, and
            ' only if a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, the base form is disposed even when releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
