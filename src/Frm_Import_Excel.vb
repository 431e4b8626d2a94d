' Defines the designer half of an import form: its disposal routine, the controls the form shows,
' and the fields that hold its state. Every field here is form-level, so all of the class's
' methods read and write the same values, and each keeps its last value between calls until it is
' reassigned.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Import_Excel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed objects must
            ' not be touched. The components field is Nothing unless it has been assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form dispose releases the window handle and the child controls, so it has
            ' to run in every case.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses. Assigning a
    ''' new control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents T_File_Name As TextBox
    Friend WithEvents T_Directory As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Browse As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents BP_Load_Client As Button
    Friend WithEvents T_Supplier_Name As TextBox
    Friend WithEvents L_Warehouse As Label
    Friend WithEvents CB_Warehouse As ComboBox
    Friend WithEvents T_IMAGES_DIRECTORY As TextBox
    Friend WithEvents Button4 As Button
    Friend WithEvents CB_PRINT_BARCODE As CheckBox
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents CB_Prices_Secondary_Currency As CheckBox
    Friend WithEvents B_Migration_Import As Button
    Friend WithEvents B_Migration_Save As Button
    Friend WithEvents CB_USE_REF_BARCODE As CheckBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents CB_Skip_Already_Existing_Images As CheckBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents Button12 As Button
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents B_Import_Gems_File As Button
    Friend WithEvents B_Save_Gems As Button
    Friend WithEvents CB_Gems_Inventory As CheckBox
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents CB_Validate_Prices_With_Rapnet As CheckBox
    Friend WithEvents B_REPORT_DICREPANCIES_RAPNET As Button
    Friend WithEvents CB_Template2 As CheckBox
    ''' <summary>
    ''' This field is declared as a TextBox, so any handler bound to it receives TextBox events, not
    ''' button clicks.
    ''' </summary>
    Friend WithEvents B_Save_Stone_Details_Barcode As TextBox
    Friend WithEvents CB_SKIP_EXISTING_STONES As CheckBox
    Friend WithEvents Button17 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button22 As Button
    Friend WithEvents Button23 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents B_Import_Other_Details As Button
    Friend WithEvents B_Update_Max_Sequence As Button

    ''' <summary>
    ''' The SQL text, connection, command and adapter are stored once for the whole form. Dispose
    ''' here releases only the components, so these stay referenced until they are reassigned.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim I_ID As String
    Dim Entry_Date As String
    ''' <summary>
    ''' These fields are Public, so code outside the form can set them before using it. The Dim
    ''' fields are Private.
    ''' </summary>
    Public Secondary_Currency As String
    Public S_ID As String
    Public CT_ID As String
    Public Prefix As String
    Public Inventory_ID As String
    Public INV_TYPE As String
    Public Ref_Number As String
    ''' <summary>
    ''' A single As clause covering several names gives each of those names the type String.
    ''' </summary>
    Dim Shape_Directory, Cut, Barcode As String
    Dim Equivalent_Gold_18K, Equivalent_Silver_952, Equivalent_Platinum As String
    Dim Category, Supplier As String
    Dim Website_Product_Id As String
    Dim Website_Variant_Id As String
    Dim TD_Percentage As String
    Dim Table_Percentage As String
    Dim Laser As String
    Dim RapNet_Price As String
    Dim Carat, Clarity, Color, Description, Stone_Type, Sell_Stone_Per_Piece As String
    Dim NoStones_Flag As String
    ''' <summary>
    ''' All six of these fields are String, so any arithmetic on them needs an explicit conversion
    ''' first. A field that has not been set holds Nothing, not zero.
    ''' </summary>
    Dim Stone_Size, Stones_Qty, Purchase_Price_Carat, Discount_Cost, Selling_Price_Carat, Discount_Selling As String
    Dim Certificate_Type, Certificate_Number, Collection As String
    Dim Dimension_Length, Dimension_Width, Dimension_Depth As String
    Dim FL, Finish_Cut, Finish_Polish, Finish_Symmetry, Shades As String

End Class
