' Declares the state of a Windows form: SQL Server connection, command and adapter objects, public
' ID strings that other code can set, totals kept as strings rather than numbers, and a DataTable
' created with the form.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim sql As String
    Dim con As SqlConnection
    Dim Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public C_ID As String
    Public CT_ID As String
    Public SC_ID As String
    Public S_ID As String
    Dim Total_Qty As String
    Dim Total_Gold As String
    Dim Total_Ct As String
    Dim MySupplierFilter As String
    ''' <summary>
    ''' Created when the form is built, so it is never Nothing before first use.
    ''' </summary>
    Dim dsReport As New DataTable
    Dim Category_Report As String
    Dim From_Value As String
    Dim To_Value As String

End Class
