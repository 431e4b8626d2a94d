' Holds the form's shared fields and its construction and disposal: the constructor builds the
' designer controls, and Dispose releases the component container before the base form cleans up.
Imports SyriLix.Data_Access_Layer
Imports System.Data.SqlClient
Imports SyriLix.MDI_Main

Partial Public Class Frm_Operations_PO_Gems
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' Read from the main form once, when this form is constructed.
    ''' </summary>
    Dim Shape_Directory As String = My.Forms.Frm_Main.Gem_Shapes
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
            ' Managed components are released only on an explicit dispose, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
