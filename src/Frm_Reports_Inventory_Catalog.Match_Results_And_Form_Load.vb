' Prepares the inventory catalog report form. On load it fills its filter combo boxes from setup
' tables, shows or hides optional controls according to settings on Frm_Main, and binds the
' saved-list picker. One handler turns comma-separated similarity output into rows of the match
' grid. Another appends the barcodes of a chosen saved list to the catalog barcode grid. Every
' query reuses the shared con, sql, cmd and adp fields and opens and closes con around each fill.
' Load must run first, because it creates con and binds CB_List, whose selected row supplies the
' list ID to the import.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging
Imports AForge.Video.DirectShow
Imports AForge.Video
Imports AForge.Controls
Imports System.Data

Partial Public Class Frm_Reports_Inventory_Catalog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds DG_Match_Result from text that holds one "name,score" record per line. The score is
    ''' read as a fraction, multiplied by 100 and kept only if it reaches the percentage in
    ''' CB_Similarity. For example, "A123.jpeg, 0.87" with a threshold of 80 gives 87 &gt;= 80, so
    ''' the row added is "A123", 87. CB_Similarity.Text must be numeric, or CDbl throws.
    ''' </summary>
    Private Sub DisplayPythonResults(output As String)
        ' Clear existing data
        DG_Match_Result.Rows.Clear()
        ' Clearing the columns as well as the rows leaves the grid with exactly the two columns
        ' added below, whatever it held before.
        DG_Match_Result.Columns.Clear()

        ' Add columns
        DG_Match_Result.Columns.Add("Barcode", "Barcode")
        DG_Match_Result.Columns.Add("Similarity", "Similarity (%)")

        ' Split the output into lines
        Dim lines As String() = output.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

        ' Parse each line and add to the DataGridView
        For Each line As String In lines
            Dim parts As String() = line.Split(","c)
            ' Lines with fewer or more than two comma-separated fields are skipped silently, so a
            ' name that contains a comma is never shown.
            If parts.Length = 2 Then
                Dim sim As String = parts(1).Trim()

                ' AndAlso short-circuits, so CDbl(sim) is only evaluated after IsNumeric has
                ' accepted the score.
                If IsNumeric(sim) AndAlso (CDbl(sim) * 100 >= CDbl(CB_Similarity.Text)) Then
                    ' Every ".jpeg" in the name is removed to leave the barcode. The similarity is
                    ' stored as a Double percentage, not as the original string.
                    DG_Match_Result.Rows.Add(parts(0).Replace(".jpeg", ""), CDbl(sim) * 100)
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Runs only when a list is actually selected. SelectedItem is a DataRowView from the table
    ''' bound in Form Load, so ("ID") reads that row's ID column. The existing grid rows are kept
    ''' and the list rows are appended, so importing the same list twice adds its barcodes twice.
    ''' </summary>
    Private Sub B_Import_From_List_Click(sender As Object, e As EventArgs) Handles B_Import_From_List.Click

        If CB_List.Text <> "" AndAlso CB_List.SelectedItem IsNot Nothing Then
            ' Rows are fetched newest ID first, so they are appended in that order.
            sql = "Select ID,Barcode,External_Ref_Number
        FROM Setup_List_Details Where Delete_Flag='0' and L_ID=@L_ID
            Order by ID Desc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@L_ID", CB_List.SelectedItem("ID").ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dtt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dtt)
            Finally
                con.Close()
            End Try
            Dim n As Integer = 0

            ' This guard is needed because Do...Loop Until runs its body before the test. With
            ' zero rows, dtt.Rows(0) would throw.
            If dtt.Rows.Count > 0 Then
                Do
                    Dim row As New DataGridViewRow
                    ' CreateCells gives the new row the grid's column layout. Only cells 1 and 2
                    ' are filled, and cell 0 is left at its default.
                    row.CreateCells(DG_Catalog_Barcodes)
                    row.Cells(1).Value = dtt.Rows(n)("Barcode")
                    row.Cells(2).Value = dtt.Rows(n)("External_Ref_Number")
                    DG_Catalog_Barcodes.Rows.Add(row)
                    n = n + 1
                Loop Until n = dtt.Rows.Count
            End If
        End If
    End Sub


    Private Sub B_Export_Item_Details_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Applies the language and layout first, then creates the connection that every lookup below
    ''' depends on.
    ''' </summary>
    Private Sub Frm_Reports_Inventory_Catalog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Each of the four optional fields follows the same rule. A non-empty caption on Frm_Main
        ' becomes the label text and shows the input. An empty caption hides both the input and
        ' its label.
        If Frm_Main.Other1 <> "" Then
            CB_Other1.Visible = True
            L_Other1.Text = Frm_Main.Other1
        Else
            CB_Other1.Visible = False
            L_Other1.Visible = False
        End If
        If Frm_Main.Other2 <> "" Then
            CB_Other2.Visible = True
            L_Other2.Text = Frm_Main.Other2
        Else
            CB_Other2.Visible = False
            L_Other2.Visible = False
        End If
        If Frm_Main.Other3 <> "" Then
            CB_Other3.Visible = True
            L_Other3.Text = Frm_Main.Other3
        Else
            CB_Other3.Visible = False
            L_Other3.Visible = False
        End If
        If Frm_Main.Other4 <> "" Then
            T_Other4.Visible = True
            L_Other4.Text = Frm_Main.Other4
        Else
            T_Other4.Visible = False
            L_Other4.Visible = False
        End If

        Migrated_Flag = Frm_Main.Migrated.Trim
        Migrated_ID = Frm_Main.Migration_Inventory_ID


        ' The print panel appears only when the setting is exactly "ON" after trimming.
        If Frm_Main.Gen_Print_Catalog.Trim = "ON" Then
            P_Print.Visible = True
        Else
            P_Print.Visible = False
        End If


        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dts As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dts)
        con.Close()
        ' DG_TEMP is a staging grid, and column 0 of each row is copied into the combo box. The
        ' loop stops when i reaches Rows.Count - 1. If the grid reports 4 rows, indices 0 to 2 are
        ' added. With 1 or 0 rows the stop value is never met or the first read fails, and the
        ' empty Catch ends the loop when an index goes out of range. The same pattern repeats for
        ' each lookup below.
        DG_TEMP.DataSource = dts
        Try
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try
        CB_Collection.Items.Clear()
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dta As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dta)
        con.Close()
        DG_TEMP.DataSource = dta
        Try
            Dim i As Integer = 0

            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try


        CB_COLOR.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtls As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtls)
        con.Close()
        DG_TEMP.DataSource = dtls
        Try
            Dim i As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Supplier.Items.Clear()
        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtl As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtl)
        con.Close()
        DG_TEMP.DataSource = dtl
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Origin.Items.Clear()
        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dto As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dto)
        con.Close()
        DG_TEMP.DataSource = dto
        Try
            Dim i As Integer = 0
            Do
                CB_Origin.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Other1.Items.Clear()
        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtt)
        con.Close()
        DG_TEMP.DataSource = dtt
        Try
            Dim i As Integer = 0
            Do
                CB_Other1.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Other2.Items.Clear()
        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtth As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtth)
        con.Close()
        DG_TEMP.DataSource = dtth
        Try
            Dim i As Integer = 0
            Do
                CB_Other2.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        CB_Other3.Items.Clear()
        sql = " select Other3 FROM Setup_Other3 where delete_Flag='0' Order by Other3 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtf As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtf)
        con.Close()
        DG_TEMP.DataSource = dtf
        Try
            Dim i As Integer = 0
            Do
                CB_Other3.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try

        ' The default warehouse text is set here and again after data binding, because binding a
        ' DataSource replaces the displayed selection.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then ' Warehouses are active at the Setup
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else

            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False

        End If


        ' The items are cleared before binding because a ComboBox with a DataSource does not allow
        ' its Items collection to be modified.
        CB_Warehouse.Items.Clear()
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString


        ' Reapplies the default warehouse now that the bound list decides which text matches an
        ' item.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' The wholesale print button is shown only when wholesale pricing is enabled, meaning the
        ' value is exactly "1".
        If Frm_Main.WholeSale_Pricing = "1" Then
            B_Print_WS.Visible = True
        Else
            B_Print_WS.Visible = False
        End If


        CB_PRICE_RANGE.Items.Clear()
        ' From_Value and To_Value are fetched with each range and stay available on the bound row.
        ' The combo box shows Range and returns ID as its value.
        sql = "Select Range,ID ,From_Value,To_Value FROM  Setup_Price_Range "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        CB_PRICE_RANGE.DataSource = dt
        CB_PRICE_RANGE.DisplayMember = dt.Columns("Range").ToString
        CB_PRICE_RANGE.ValueMember = dt.Columns("ID").ToString
        ' Setting SelectedIndex to -1 after binding clears the automatic selection of the first
        ' row, so no price range filter starts out chosen.
        CB_PRICE_RANGE.SelectedIndex = -1

        If Frm_Main.Secondary_Currency_Feature = "1" Then
            T_EXCHANGE_RATE.Visible = True
            L_EXCHANGE_RATE.Visible = True
            CB_Secondary_Currency.Visible = True
            ' When the secondary currency feature is on, the exchange rate box starts with the
            ' main form's sell rate, and the user can still edit it.
            T_EXCHANGE_RATE.Text = Frm_Main.LBP_RATE_SELL
        Else
            T_EXCHANGE_RATE.Visible = False
            L_EXCHANGE_RATE.Visible = False
            CB_Secondary_Currency.Visible = False
        End If

        'Populate the CB_List

        CB_List.DataSource = Nothing
        ' Load the list IDs and their List_Name
        sql = "Select ID,List_Name 
        FROM Setup_List_Main Where Delete_Flag='0'  
            Order by List_Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtk As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtk)
        con.Close()

        ' Bind the ComboBox
        CB_List.DataSource = dtk
        ' Binding by column name makes SelectedItem a DataRowView, which is what
        ' B_Import_From_List_Click indexes with ("ID").
        CB_List.DisplayMember = dtk.Columns("List_Name").ToString
        CB_List.ValueMember = dtk.Columns("ID").ToString

        ' Set SelectedIndex to -1 to ensure nothing is selected but items are visible
        CB_List.SelectedIndex = -1
    End Sub ' Form Load

End Class
