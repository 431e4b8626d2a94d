' Keeps the main form's shared state: data tables and flags that other parts of the form read and
' fill, plus the screen saver's image position and list. The constructor builds the designer
' controls, and Dispose releases the designer's component container before the base form cleans
' up.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports RestSharp
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Imports DevExpress.XtraBars.Helpers
Imports Newtonsoft.Json
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports BarTender
Imports CrystalDecisions.ReportSource
Imports System.Web.UI
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars


Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim TJSWEBCONNECTIONSTRING As String = "data Source=203.0.113.10;Initial Catalog=TJSDB;Persist Security Info=False;User ID=<db-user>;Password=<db-password>;MultipleActiveResultSets=False;Encrypt=True;TrustServerCertificate=False;Connection Timeout=30 "

    Public dsAds As New DataTable
    Public ds_User_Warehouses As New DataTable
    Dim dsResult As New Data.DataTable
    Public ds_Balance_Filters As New DataTable()
    Public ds_CrystalReports As New DataTable
    Dim Load_Form_Finished As Object = "0"


    Public Switch_User_Flag As Integer = 0


#Region "Screen Saver"

    ''' <summary>
    ''' Index into imageList; it starts at 0 while the list is still empty.
    ''' </summary>
    Dim imageIndex As Integer = 0
    Dim imageList As List(Of AdImage) = New List(Of AdImage)()

#End Region

    Dim OpenFileDialog1 As New OpenFileDialog

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer,
            ' and only if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its window and resources even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
