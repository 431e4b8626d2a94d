' Builds the form through the designer's InitializeComponent and, on dispose, releases the
' designer's component container, while holding string flags and one file dialog for the rest of
' the partial class.
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Remodel
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public Import_From_Gold As String = ""
    Public Import_From_Gems As String = ""
    Dim Transaction_Failed As String = "0"
    ''' <summary>
    ''' One dialog is created with the form and reused for every open.
    ''' </summary>
    Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog()
    Dim Push_To_Sales As String = "0"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are disposed only on an explicit Dispose, not from the finalizer, and
            ' only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base dispose run even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
