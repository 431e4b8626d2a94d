' Declares the form's controls and its class-level state: the filter and image-matching inputs,
' SQL connection, command and adapter objects, ID and filter strings, and fixed file paths.
' Controls declared WithEvents can be wired to handlers through Handles clauses, and every field
' here is visible to all members of the partial form.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.Sql
Imports System.Data.Common
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls, and WithEvents lets their
    ''' events be handled directly.
    ''' </summary>
    Friend WithEvents CB_Show_Cost_Instead_Selling As CheckBox
    Friend WithEvents T_Catalog_External As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents External As DataGridViewTextBoxColumn
    Friend WithEvents CB_Print_Empty_Image As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CB_PRICE_RANGE As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents B_Match As Button
    Friend WithEvents BP_Capture_Image As Button
    Friend WithEvents BP_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents DG_Match_Result As DataGridView
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_Similarity As ComboBox
    Friend WithEvents B_Import_From_List As Button
    Friend WithEvents CB_List As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents CB_Origin As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents T_Other4 As TextBox
    Friend WithEvents L_Other4 As Label
    Friend WithEvents L_Other3 As Label
    Friend WithEvents CB_Other2 As ComboBox
    Friend WithEvents L_Other2 As Label
    Friend WithEvents CB_Other1 As ComboBox
    Friend WithEvents L_Other1 As Label
    Friend WithEvents CB_Other3 As ComboBox

    ''' <summary>
    ''' In VB.NET, one As clause after a comma list gives every name that type, so all three are
    ''' String and start as Nothing.
    ''' </summary>
    Dim sql, Migrated_Flag, Migrated_ID As String
    ''' <summary>
    ''' Both connections start as Nothing until assigned.
    ''' </summary>
    Dim con, Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' These Public IDs can be set by any code holding the form instance.
    ''' </summary>
    Public C_ID, CT_ID, SC_ID, S_ID As String
    Dim MyBarcodeFilter, MyBarcodeFilter_Match As String
    Dim Source As String
    Dim From_Value As String
    Dim To_Value As String
    ''' <summary>
    ''' Absolute paths assigned once when each form instance is created.
    ''' </summary>
    Dim pythonScript As String = "C:\Backoffice\compare_images.py"
    Dim folderPath As String = "C:\Backoffice\Images"
    Public uploadedImagePath As String
End Class
