' Sets up an inventory report form and runs its main query. On load, the form localizes itself and
' builds the shared connection. It then shows or hides optional filter fields based on Frm_Main
' settings, and fills the lookup combo boxes one query at a time through the shared con, cmd, adp
' and sql fields, staging each result in DG_TEMP. Filter_My_Suppliers turns the IDs in
' DG_Inventory_Suppliers into an IN or NOT IN clause kept in MySupplierFilter. B_Load_Report_Click
' runs the query that Inv_Report_Query leaves in sql, binds it to DG, totals metal, cost and
' quantity columns into text boxes and picks which image column shows.
Imports System.ComponentModel
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Order matters here: con must exist before any lookup query runs. Each lookup opens and
    ''' closes con itself, so the next one starts from a closed connection.
    ''' </summary>
    Private Sub Frm_Reports_Inventory_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' The connection string is the first entry in appSettings, taken by position rather than
        ' by key, so reordering the config entries changes which connection is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Each optional field is shown only when Frm_Main supplies a caption for it, and that
        ' caption becomes the label text. An empty caption hides both the input and its label.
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
        DG.RowTemplate.Height = Frm_Main.Row_Template_Height

        ' The 995 equivalent label keeps its designer text unless a gold fund type is configured.
        If Frm_Main.Main_Gold_Fund_Type <> "" Then

            L_Equivalent_995.Text = "EQUIVALENT " & Frm_Main.Main_Gold_Fund_Type
        End If


        CB_Group.Items.Clear()

        sql = " select Item_Group FROM Setup_Item_Group where delete_Flag='0' Order by Item_Group asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Group As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Group)
        con.Close()
        ' DG_TEMP is a staging grid reused for every lookup below. Its DataSource is replaced each
        ' time, so each list must be copied out before the next query binds.
        DG_TEMP.DataSource = DT_Group
        Try
            ' Copies column 0 from row 0 upward and stops when i reaches Rows.Count - 1, so the
            ' final grid row is not copied; with 4 rows, indices 0 to 2 are added. Any exception
            ' ends the copy silently through the empty Catch.
            Dim i As Integer = 0
            Do
                CB_Group.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try

        '***************CB_S_CATEGORY****************
        CB_S_Category.Items.Clear()

        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_S_Category As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_S_Category)
        con.Close()
        DG_TEMP.DataSource = DT_S_Category
        Try
            ' Same copy pattern as the group list, repeated for the supplier, collection, color,
            ' origin and Other1 to Other3 lists that follow.
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try

        '***************CB_S_Supplier*******************
        CB_Supplier.Items.Clear()

        sql = " select Name  FROM Suppliers  where delete_flag='0'   order by Name  asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Supplier As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Supplier)
        con.Close()
        DG_TEMP.DataSource = DT_Supplier
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try

        '***************CB_Collection********************
        CB_Collection.Items.Clear()

        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Collection As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Collection)
        con.Close()
        DG_TEMP.DataSource = DT_Collection
        Try
            Dim i As Integer = 0
            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try


        '***************CB_COLOR****************
        CB_COLOR.Items.Clear()

        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_COLOR As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_COLOR)
        con.Close()
        DG_TEMP.DataSource = DT_COLOR
        Try
            Dim i As Integer = 0
            Do
                CB_COLOR.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception
        End Try
        '***************CB_Origin***************************
        CB_Origin.Items.Clear()

        sql = " select Origin FROM Setup_Origin where delete_Flag='0' Order by Origin asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Origin As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Origin)
        con.Close()
        DG_TEMP.DataSource = DT_Origin
        Try
            Dim i As Integer = 0
            Do
                CB_Origin.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try

        '***************CB_Other1********************
        CB_Other1.Items.Clear()

        sql = " select Other1 FROM Setup_Other1 where delete_Flag='0' Order by Other1 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Other1 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Other1)
        con.Close()
        DG_TEMP.DataSource = DT_Other1
        Try
            Dim i As Integer = 0
            Do
                CB_Other1.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try


        '***************CB_Other2********************
        CB_Other2.Items.Clear()

        sql = " select Other2 FROM Setup_Other2 where delete_Flag='0' Order by Other2 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Other2 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Other2)
        con.Close()
        DG_TEMP.DataSource = DT_Other2
        Try
            Dim i As Integer = 0
            Do
                CB_Other2.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try


        '***************CB_Other3********************
        CB_Other3.Items.Clear()

        sql = " select Other3 FROM Setup_Other3 where delete_Flag='0' Order by Other3 asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_Other3 As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Other3)
        con.Close()
        DG_TEMP.DataSource = DT_Other3
        Try
            Dim i As Integer = 0
            Do
                CB_Other3.Items.Add(DG_TEMP.Item(0, i).Value.ToString())
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch ex As Exception

        End Try
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True

        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        ' The warehouse stays editable unless general warehouse updates are OFF and
        ' Dynamic_Warehouse is something other than 1.
        If Frm_Main.Gen_Update_Warehouse = "OFF" And Frm_Main.Dynamic_Warehouse <> 1 Then

            CB_Warehouse.Enabled = False

        Else
            CB_Warehouse.Enabled = True

        End If
        CB_Warehouse.Items.Clear()

        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Default warehouse text is assigned again after binding because setting the DataSource
        ' selects a bound row; this second assignment restores the default.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString


        ' When the secondary currency group is hidden, RB_Curr_All is checked so the hidden group
        ' is left with the all-currencies option selected.
        If Frm_Main.Inventory_PO_Secondary_Currency = "1" Then
            GP_CURRENCY.Visible = True
        Else
            GP_CURRENCY.Visible = False
            RB_Curr_All.Checked = True
        End If


        '***************CB_Supplier_Filter******************
        sql = "Select Name as Supplier,ID" & vbCrLf & "        FROM Suppliers where delete_Flag='0'  " & vbCrLf & "            Order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Supplier_filter As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Supplier_filter)
        con.Close()
        ' The list shows supplier names while SelectedValue yields the matching ID. SelectedIndex
        ' -1 leaves no supplier preselected after binding.
        CB_Supplier_Filter.DataSource = DT_Supplier_filter
        CB_Supplier_Filter.DisplayMember = DT_Supplier_filter.Columns("Supplier").ToString
        CB_Supplier_Filter.ValueMember = DT_Supplier_filter.Columns("ID").ToString
        CB_Supplier_Filter.SelectedIndex = -1

        ''***************Cb_pricerange********************

        CB_Price_Range.Items.Clear()

        sql = "Select Range,ID ,From_Value,To_Value FROM  Setup_Price_Range "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT_PriceRange As DataTable = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_PriceRange)
        con.Close()
        ' Price ranges bind the same way: Range is shown, ID is the value, and nothing is
        ' preselected. From_Value and To_Value are fetched into the bound table but not displayed.
        CB_Price_Range.DataSource = DT_PriceRange
        CB_Price_Range.DisplayMember = DT_PriceRange.Columns("Range").ToString
        CB_Price_Range.ValueMember = DT_PriceRange.Columns("ID").ToString
        CB_Price_Range.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' Builds MySupplierFilter from the IDs in DG_Inventory_Suppliers, skipping the grid's new-row
    ''' placeholder. Example: IDs 5 and 7 give ID_List '5','7', and trimming leaves 5','7. Wrapping
    ''' that yields " and S_Id in ( '5','7') ".
    ''' </summary>
    Public Sub Filter_My_Suppliers()

        Dim Quote As String = "'"
        Dim Comma As String = ","
        Dim ID_List As String = ""
        Dim ID As String
        Dim row As DataGridViewRow

        For Each row In DG_Inventory_Suppliers.Rows
            If Not row.IsNewRow Then

                ' Single quotes inside an ID are doubled so they stay literal inside the SQL
                ' string.
                ID = DG_Inventory_Suppliers("ID", row.Index).Value.ToString().Replace(Quote, Quote + Quote) 'to get cell values
                ID_List += Quote + ID + Quote + Comma

            End If

        Next

        If ID_List <> "" Then
            ' Substring drops the leading quote and the final quote and comma, because the outer
            ' clause supplies its own opening and closing quotes. With no rows, ID_List stays
            ' empty and the clause compares S_Id against a single empty string.
            ID_List = ID_List.Substring(1, ID_List.Length - 3)
        End If

        ' A checked exclude box turns the clause into NOT IN over the same list.
        If CB_Exclude_Filetered_Suppliers.Checked = True Then

            MySupplierFilter = " and S_Id not in ( '" & ID_List & "') "
        Else
            MySupplierFilter = " and S_Id in ( '" & ID_List & "') "
        End If

    End Sub

    ''' <summary>
    ''' Blocks typing the single-quote character (code 39) in the category box. Every other key
    ''' passes through.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub T_S_REF_NUMBER_KeyDown(sender As Object, e As KeyEventArgs) Handles T_S_REF_NUMBER.KeyDown
    End Sub

    ''' <summary>
    ''' Runs the report. Clear_Fields resets the form, Category_Report is set to "0", and the sql
    ''' text left by Inv_Report_Query is executed with a 360-second command timeout.
    ''' </summary>
    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs)

        Clear_Fields()
        Category_Report = "0"
        Inv_Report_Query()

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360

        Dim DT_Items As DataTable = New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Items)
        Finally
            con.Close()
        End Try

        DG.DataSource = DT_Items
        ' Columns 23 to 25 hold labor, stone and total cost, so they and the gold panel are hidden
        ' when cost display is OFF.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            DG.Columns(23).Visible = False
            DG.Columns(24).Visible = False
            DG.Columns(25).Visible = False
            P_Gold.Visible = False
        End If

        ' Totals are kept as text and rebuilt per row: each is parsed with CDbl, added to, then
        ' written back. Example: quantity cells 2 and 3 turn T_Total_Qty from 0 to 2 to 5. Blank
        ' cells are skipped.
        T_Equivalent_18.Text = "0"
        T_Equivalent_Silver.Text = "0"
        T_Equivalent_Platinum.Text = "0"
        T_Total_Labor_Cost_Price.Text = "0"
        T_Total_Cost.Text = "0"
        T_Total_Qty.Text = "0"
        T_Total_Stones_Cost_Price.Text = "0"
        Try
            ' The row loop uses the same Rows.Count - 1 stop as the lookups. An exception on any
            ' row ends totalling, leaving the sums reached so far.
            Dim i As Integer = 0
            Do
                ' For local images, column 1 holds the file path and column 0 receives the loaded
                ' picture. A failed load falls back to a fixed empty image.
                If Frm_Main.Images_Location = "Local" Then
                    Try


                        DG.Rows.Item(i).Cells(0).Value = Load_Image_Copy(DG.Item(1, i).Value.ToString())

                    Catch ex As Exception
                        DG.Rows.Item(i).Cells(0).Value = Load_Image_Copy("C:\Backoffice\Gallery\Empty.jpg")
                    End Try

                End If

                ' Column 21 feeds the 18 equivalent, 22 silver, 23 labor cost, 24 stone cost, 25
                ' total cost, 8 quantity and 28 platinum.
                If DG.Item(21, i).Value.ToString() <> "" Then
                    T_Equivalent_18.Text = CStr(CDbl(T_Equivalent_18.Text) + CDbl(DG.Item(21, i).Value.ToString()))
                End If

                If DG.Item(22, i).Value.ToString() <> "" Then
                    T_Equivalent_Silver.Text = CStr(CDbl(T_Equivalent_Silver.Text) + CDbl(DG.Item(22, i).Value.ToString()))
                End If

                If DG.Item(23, i).Value.ToString() <> "" Then
                    T_Total_Labor_Cost_Price.Text = CStr(CDbl(T_Total_Labor_Cost_Price.Text) + CDbl(DG.Item(23, i).Value.ToString()))
                End If

                If DG.Item(24, i).Value.ToString() <> "" Then
                    T_Total_Stones_Cost_Price.Text = CStr(CDbl(T_Total_Stones_Cost_Price.Text) + CDbl(DG.Item(24, i).Value.ToString()))
                End If

                If DG.Item(25, i).Value.ToString() <> "" Then
                    T_Total_Cost.Text = CStr(CDbl(T_Total_Cost.Text) + CDbl(DG.Item(25, i).Value.ToString()))
                End If


                If DG.Item(8, i).Value.ToString() <> "" Then
                    T_Total_Qty.Text = CStr(CDbl(T_Total_Qty.Text) + CDbl(DG.Item(8, i).Value.ToString()))
                End If

                If DG.Item(28, i).Value.ToString() <> "" Then
                    T_Equivalent_Platinum.Text = CStr(CDbl(T_Equivalent_Platinum.Text) + CDbl(DG.Item(28, i).Value.ToString()))
                End If

                i += 1
            Loop Until i = DG.Rows.Count - 1
        Catch ex As Exception
        End Try
        ' After totalling, only one image column stays visible: column 1 for images stored in the
        ' database, or column 0 for local files. The visible column is stretched to fit its cells.
        If Frm_Main.Images_Location = "DB" Then
            DG.Columns(0).Visible = False
            CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Else
            DG.Columns(1).Visible = False
            CType(DG.Columns(0), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        End If


    End Sub

End Class
