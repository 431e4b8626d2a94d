' Fills a category combo box from SQL Server when the form loads. Picking a category reads its ID
' and prefix and fills the subcategory combo box with that category's subcategories. Picking a
' subcategory reads its ID. Every query runs on one shared connection that is opened and closed
' around each fill, and each result is bound to DG_Temp and read back by cell. C_ID must be set by
' a category pick before the subcategory lookups can use it.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Data

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports Microsoft.Reporting.WinForms
Imports System.Web

Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports BCrypt
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Linq

Imports Seagull.BarTender
Imports SyriLix.payment
Public Class Frm_Operations_Print_Barcode
 
    ''' <summary>
    ''' These fields are shared by all handlers. Each query rebuilds cmd and adp on the one
    ''' connection.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' C_ID and Prefix come from the chosen category, and SC_ID from the chosen subcategory. C_ID
    ''' also filters both subcategory queries.
    ''' </summary>
    Dim C_ID As String
    Dim SC_ID As String
    Dim Prefix As String

    Private Sub CB_Category_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_Category.KeyPress
        Dim keyChar As Char = CChar(e.KeyChar)
        Dim keyAscii As Integer = Asc(keyChar)
        ' Character 39 is the apostrophe, so it is swallowed before it reaches the category text.
        ' All other keys pass through.
        If keyAscii = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_SubCategory_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CB_SubCategory.KeyPress
        Dim keyChar As Char = CChar(e.KeyChar)
        Dim keyAscii As Integer = Asc(keyChar)
        ' Only backspace (8) gets through, so the subcategory box cannot be typed into. Entries
        ' can only be picked from the list.
        If keyAscii = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Frm_Operations_Print_Barcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        con = New SqlConnection()
        ' The connection string is the first appSettings entry by position, so the order of
        ' entries in the config matters.
        con.ConnectionString = ConfigurationManager.AppSettings.[Get](0)

        CB_Category.Items.Clear()
        sql = " Select Category FROM Setup_Category where delete_flag ='0' order by Id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The rows are read back through DG_Temp cells, not from dt directly.
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer = 0
            ' The loop stops when i equals Rows.Count - 1. With Rows.Count 4, rows 0 to 2 are
            ' added. Any exception while reading a cell is swallowed by the empty Catch, which
            ' keeps the items added so far.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try

    End Sub
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt5)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt5
        ' Only the first matching row is used. With no match, reading row 0 throws and the rest of
        ' the handler is skipped.
        C_ID = DG_Temp.Item(0, 0).Value.ToString()
        Prefix = DG_Temp.Item(1, 0).Value.ToString()
        CB_SubCategory.Items.Clear()
        ' The join also excludes subcategories whose parent category is flagged deleted.
        sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =" & _
            "@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by sc.id ASC"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt2
        ' This loop follows the same stopping rule as the one in the load handler.
        Try
            Dim i As Integer = 0
            Do
                CB_SubCategory.Items.Add(DG_Temp.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
    End Sub
    Private Sub CB_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.SelectedIndexChanged

        ' Names are matched within the current C_ID, so the same subcategory name under two
        ' categories resolves to the row for the chosen category.
        sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and C_ID=@C_ID and  delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sub_Category", CB_SubCategory.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt8 As New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt8)
        Finally
            con.Close()
        End Try
        DG_Temp.DataSource = dt8
        ' Convert.ToString turns a null cell value into an empty string instead of throwing.
        SC_ID = Convert.ToString(DG_Temp.Item(0, 0).Value)


    End Sub
End Class
