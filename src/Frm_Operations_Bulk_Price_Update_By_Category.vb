' Lets the user raise or lower, by a percentage, the fixed labor selling price of every
' purchase-order inventory item in one chosen category. Loading fills the category list. Choosing
' a category stores its ID in CT_ID. Loading items fills DG_Temp with ID, Barcode,
' G_Labor_Selling_Fixed and Description. Either price button then writes one rounded-up price per
' row back to Inventory. All queries share one SqlConnection that each step opens and closes
' itself. DG_Temp is reused as a scratch grid for every query, so the buttons check its column
' count to tell whether items have been loaded yet.
Imports System.Data.OleDb
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Office
Imports System.Data
Imports System.Data.Sql
Imports System.Configuration
Imports Microsoft.Office.Interop
Imports Seagull.BarTender
Imports Seagull.BarTender.Encoding.DiagnosticTest
Imports Seagull.BarTender.Print
Public Class Frm_Operations_Bulk_Price_Update_By_Category
    Dim sql As String
    Public Qty_Old As String
    Public Labor_Cost_Price_Usd_Old As String
    Public Gold_Old As String
    Public Loss_old As String
    ''' <summary>
    ''' Created on form load from the first appSettings entry, so every handler depends on Load
    ''' having run first.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public PO_ID As String
    Public S_ID As String
    Public S_ID_New As String
    Public S_CT_ID As String
    ''' <summary>
    ''' Set when a category is chosen and read by the item load. It is an empty string when the
    ''' lookup found no row or failed, and Nothing before any category is chosen.
    ''' </summary>
    Public CT_ID As String
    Public SC_ID As String
    Public Prefix As String
    Public POD_ID As String
    Public PO_Directory As String
    Public Monture_Directory As String
    Public Balance_Before_New As String
    Public Balance_Before_Gold_New As String
    Public Balance_Before_USD As String
    Public Balance_After_USD As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String
    Dim A_ID As String
    Dim A_Date As String
    Dim Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
    Dim Pruchase_Price_Carat_After_Discount As String
    Dim Selling_Price_Carat_After_Discount As String
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Labor_Cost_Price_Fixed As String
    Dim Labor_Selling_Price_Fixed As String
    Dim Directory As String
    Dim File_Name As String
    Dim Inventory_ID As String
    Dim Supplier_USD As String
    Dim Supplier_Gold As String
    Dim Total_Cost_995 As String
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            sql = " Select ID,Prefix FROM Setup_Category where Category =@Category 
            and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            ' The select is executed once here and again by Fill. Fill leaves the already-open
            ' connection open for the Close that follows.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Temp.DataSource = DT
            ' Column 0 of the first row is the category ID. With no matching row the index throws,
            ' and the Catch clears CT_ID.
            CT_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch ex As Exception
            CT_ID = ""
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The confirmation appears before the percent text is validated, so an empty or
        ' non-numeric value is only rejected after the user answers Yes.
        Dim Message As Object = "Are you sure you want to proceed with the decrease of percent amount " & T_Modified_Weight.Text & " ?"
        Dim Style As Object = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Dim Title As Object = "Confirm Delete !"
        Dim Response As Object = Cls_Other_Functions.LocalizedMsgBox(Message, Style, Title)
        If Response = vbYes Then ' User chose Yes.
            If T_Modified_Weight.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Percent Amount is mandatory")
                Exit Sub
            End If
            If Not IsNumeric(T_Modified_Weight.Text) Then
                Cls_Other_Functions.LocalizedMsgBox("Percent Amount must be a number")
                Exit Sub
            End If
            ' The category list shows one column and the category lookup shows two, so fewer than
            ' three columns means the item query has not filled the grid.
            If DG_Temp.Columns.Count < 3 Then
                Cls_Other_Functions.LocalizedMsgBox("Please load the items first")
                Exit Sub
            End If
            Dim i As Integer = 0
            ' The loop stops before the last grid row, so that row is never updated.
            Do While i < DG_Temp.Rows.Count - 1
                Dim Price_New As Double
                ' Rows whose price cell cannot be parsed as a number are left unchanged and
                ' skipped.
                If Not Double.TryParse(DG_Temp.Item(2, i).Value.ToString, Price_New) Then
                    i = i + 1
                    Continue Do
                End If
                ' The text box value is converted to a number for the multiplication. For example,
                ' a price of 250 at 3 percent gives 250 - 7.5 = 242.5, which Math.Ceiling rounds
                ' up to 243.
                Price_New = Math.Ceiling(Price_New - ((Price_New * 0.01) * T_Modified_Weight.Text))
                sql = " Update Inventory set G_Labor_Selling_Fixed = @Price where id =@ID "
                cmd = New SqlCommand(sql, con)
                ' The price is sent as a string, so the database converts it to the column's type.
                cmd.Parameters.AddWithValue("@Price", CStr(Price_New))
                cmd.Parameters.AddWithValue("@ID", DG_Temp.Item(0, i).Value.ToString)
                ' The connection is opened and closed for every row, and each row's update is
                ' committed on its own. An exception partway through leaves earlier rows already
                ' changed.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop
            Cls_Other_Functions.LocalizedMsgBox("Price Change Completed Successfully")
            Me.Close()
        Else ' User chose No.
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Message As Object = "Are you sure you want to proceed with the increase of percent amount " & T_Modified_Weight.Text & " ?"
        Dim Style As Object = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Dim Title As Object = "Confirm Delete !"
        Dim Response As Object = Cls_Other_Functions.LocalizedMsgBox(Message, Style, Title)
        If Response = vbYes Then ' User chose Yes.
            If T_Modified_Weight.Text = "" Then
                Cls_Other_Functions.LocalizedMsgBox("Percent Amount is mandatory")
                Exit Sub
            End If
            If Not IsNumeric(T_Modified_Weight.Text) Then
                Cls_Other_Functions.LocalizedMsgBox("Percent Amount must be a number")
                Exit Sub
            End If
            If DG_Temp.Columns.Count < 3 Then
                Cls_Other_Functions.LocalizedMsgBox("Please load the items first")
                Exit Sub
            End If
            Dim i As Integer = 0
            Do While i < DG_Temp.Rows.Count - 1
                Dim Price_New As Double
                If Not Double.TryParse(DG_Temp.Item(2, i).Value.ToString, Price_New) Then
                    i = i + 1
                    Continue Do
                End If
                ' The increase rounds the result up as well. A price of 250 at 3 percent becomes
                ' 257.5 and is stored as 258.
                Price_New = Math.Ceiling(Price_New + ((Price_New * 0.01) * T_Modified_Weight.Text))
                sql = " Update Inventory set G_Labor_Selling_Fixed = @Price where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Price", CStr(Price_New))
                cmd.Parameters.AddWithValue("@ID", DG_Temp.Item(0, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop
            Cls_Other_Functions.LocalizedMsgBox("Price Change Completed Successfully")
            Me.Close()
        Else ' User chose No.
        End If
    End Sub

    Private Sub B_Add_QTY_Click(sender As Object, e As EventArgs) Handles B_Add_QTY.Click
        sql = " select   ID,Barcode,G_Labor_Selling_Fixed,Description   from Inventory  where   delete_flag='0' and CT_ID=@CT_ID and Inventory_Type ='Purchase Order'  "
        cmd = New SqlCommand(sql, con)
        ' A CT_ID of Nothing is sent as an empty string, so the query still runs when no category
        ' was chosen.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Shows the number of rows the query returned, which can be more than the number of rows
        ' the price loop processes.
        T_Total_Items.Text = dt.Rows.Count
    End Sub

    Private Sub Frm_Operations_Bulk_Price_Update_By_Category_Load(sender As Object, e As EventArgs) Handles Me.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)
        con = New SqlConnection
        ' Reads the connection string by position, so it must be the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Try
            Dim i As Integer
            i = 0
            ' The loop copies the category names from the scratch grid into the combo box,
            ' stopping one row before the end. Any indexing error, such as on an empty result,
            ' ends the load silently through the empty Catch.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try
    End Sub
End Class
