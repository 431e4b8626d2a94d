' Sets up the gem inventory maintenance form, its disposal, and the form-level fields the rest of
' the class shares.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Inventory_Maintenance_Gems
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim OpenFileDialog1 As New OpenFileDialog
    Dim dsresult As New DataTable
    ''' <summary>
    ''' Read once when the form is created, so a later change to Frm_Main.Gem_Shapes does not reach
    ''' a form that is already open.
    ''' </summary>
    Dim Shape_Directory As String = Frm_Main.Gem_Shapes
    Dim CalDiscount As Integer = 0
    Dim SellingDiscount As Integer = 0
    Dim Check_Stop_Price_Carat_Cost As Integer = 1
    Dim Check_Stop_Price_Carat_Selling As Integer = 1
    Dim Transaction_Failed As String = "0"
    Public isDragging As Boolean = False
    Public isCropMode As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
