' Partial Windows form holding SQL Server connection, command, adapter and query-text fields for
' its database work.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_VELTENIX_Controls_Config
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Class-level Dim makes these fields private, shared across all methods of one form instance.
    ''' </summary>
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim Result As String
End Class
