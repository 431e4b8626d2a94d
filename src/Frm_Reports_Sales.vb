Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level declares a Private field. This text is shared by every method of the form
    ''' instance rather than scoped to a single call.
    ''' </summary>
    Dim sql As String

    ''' <summary>
    ''' One connection, command and adapter exist per form instance. Every method that uses them
    ''' works on the same objects, so whatever one method sets on them stays in place until it is
    ''' replaced.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' This is kept at form level, so its value carries over from one method call to the next until
    ''' it is reassigned.
    ''' </summary>
    Dim MyCategoryFilter As String

    ''' <summary>
    ''' Public fields can be read and written from outside the form. Renaming or retyping any of
    ''' them affects every caller that sets or reads it.
    ''' </summary>
    Public Report_SQL As String

    Public Receiver As String
    Public S_ID As String
    Public CT_ID As String

    Dim From_Value As String
    Dim To_Value As String

    Dim Export As String
    ''' <summary>
    ''' "True" only while Load prints the e-mailed report: the print it opens mails it.
    ''' </summary>
    Dim Send_Email_Flag As String

    ''' <summary>
    ''' This DataTable belongs to the form instance, and its rows persist between method calls until
    ''' the field is reassigned.
    ''' </summary>
    Private dsEX As New DataTable

End Class
