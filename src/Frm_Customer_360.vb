' Holds the designer-side half of a Windows Form: it declares the form's controls, SQL Server
' access objects, fingerprint capture, enrollment and verification objects, data tables and
' running totals. The constructor must call InitializeComponent before any control is used, and
' Dispose releases the component container before the base form cleans up.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient

Imports DPFP
Imports DPFP.Capture
Imports DPFP.Processing
Imports DPFP.Verification
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents T_BARCODE As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents P_Scroll As Panel
    Friend WithEvents BP_Scroll_Up As Button
    Friend WithEvents BP_Scroll_Down As Button
    Friend WithEvents B_Repairs_Custom_Order As Button
    Friend WithEvents DG_Details As DataGridView
    Friend WithEvents B_Gold_Selling As Button
    Friend WithEvents B_Loyalty_Points As Button
    Friend WithEvents BB_Send_SMS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents L_BARCODE As Label
    Friend WithEvents T_Search_Barcode As TextBox
    Friend WithEvents B_Collection_Remaining_Items As Button
    Friend WithEvents B_Show_In_Catalog As Button
    Friend WithEvents L_Total_Spent As Label
    Friend WithEvents L_Avg_Spent As Label
    Friend WithEvents B_Suggest_Items As Button
    Friend WithEvents B_Client_Wishlist As Button

    ''' <summary>
    ''' Public, so code outside the form can read or assign it.
    ''' </summary>
    Public C_ID As String
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' This Integer field is distinct from the Object sender parameter of event handlers, which
    ''' hides it inside those handlers.
    ''' </summary>
    Dim sender As Integer


    Public Receiver As String
    Public Receiver2 As String
    Public email As String
    Public Mobile As String
    Public Name As String


    Private Verificator As DPFP.Verification.Verification
    Private Capturer As DPFP.Capture.Capture
    Private Enroller As DPFP.Processing.Enrollment


    Dim Source As String = ""
    Dim Row_Position As Integer
    Dim Client_Name As String
    Dim Client_ID As String

    ''' <summary>
    ''' Created by field initializers with each form instance, so they exist empty before any query
    ''' fills them.
    ''' </summary>
    Dim dsCOL As New DataTable
    Dim dsWish As New DataTable
    Dim dsAVGSpent As New DataTable
    ''' <summary>
    ''' Both stay 0 until code assigns them.
    ''' </summary>
    Dim avg As Double
    Dim tot As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' the container is Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form's cleanup runs even if releasing components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
