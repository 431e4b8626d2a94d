' Lists inventory items that still have a remaining quantity to validate, filtered by the user's
' choices, and totals their quantities, metal weights, stone carats and costs. Load fills the
' filter combo boxes from setup tables, staging each result in the hidden DG_TEMP grid, and binds
' the warehouse and category-picker lists. The supplier and category combo boxes turn the chosen
' name into an ID held in a field, and the category-picker grid feeds an IN filter. The two search
' buttons build an Inventory query from the filters, bind it to DG and total the rows. Clicking a
' DG cell records that row's barcode and inventory type, which the maintenance and validation
' buttons need before they hand the selected barcode to another form.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Inventory_Validation_Report
    ''' <summary>
    ''' Shared by every query method and overwritten each time, so it only holds the most recent
    ''' statement.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in Load and opened and closed around each query, so every other handler needs
    ''' Load to have run first and expects it to be closed on entry.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Set by a DG cell click; while it is empty the maintenance and validation buttons return
    ''' without doing anything.
    ''' </summary>
    Dim Barcode As String
    ''' <summary>
    ''' Read from the clicked row; "Purchase Order" sends the maintenance button to the gold form,
    ''' any other value to the production form.
    ''' </summary>
    Dim Inventory_Type As String
    Public Receiver As String
    ''' <summary>
    ''' CT_ID is set from the category selection and S_ID from the supplier text; the search buttons
    ''' use S_ID, and only while the supplier box is not empty.
    ''' </summary>
    Public C_ID, CT_ID, SC_ID, S_ID As String
    ''' <summary>
    ''' Holds the exact SQL text of the last Button2_Click_1 search, public so it stays readable
    ''' from outside this form.
    ''' </summary>
    Public public_sql As String
    Private Sub Frm_Inventory_Validation_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_Other_Functions.SwitchLanguage(Me, Frm_Main.Default_Language)
        ControlCustomizer.LayoutConfigFromMain(Me)
        Cls_Other_Functions.ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, not by key, so the order of
        ' entries in the config file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        DG.RowTemplate.Height = CInt(Frm_Main.Row_Template_Height)

        CB_Location.Items.Clear()
        sql = " select Location FROM Setup_Location where delete_Flag='0' Order by Location asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        ' The connection is opened explicitly because Fill leaves an already-open connection open,
        ' so the Close below is what releases it.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_TEMP is only a staging grid; each lookup rebinds it, so its contents are valid just
        ' until the next query.
        DG_TEMP.DataSource = dt
        Try
            Dim i As Integer = 0
            ' Adds rows 0 to Rows.Count - 2, leaving out the grid's last row; any exception while
            ' reading a row ends the loop silently through the empty Catch, and items added before
            ' it stay.
            Do
                CB_Location.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch : End Try

        CB_S_Category.Items.Clear()
        ' Only categories whose delete_flag is '0', sorted by name, go into the category filter.
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Cat = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Cat)
        con.Close()
        DG_TEMP.DataSource = dt_Cat
        Try
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch : End Try

        CB_Supplier.Items.Clear()
        ' Only suppliers with delete_flag '0' are offered; the selection handlers apply the same
        ' condition when mapping a name back to its ID.
        sql = " select Name FROM Suppliers where delete_flag='0' order by Name asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Supp = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Supp)
        con.Close()
        DG_TEMP.DataSource = dt_Supp
        Try
            Dim i As Integer = 0
            Do
                CB_Supplier.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch : End Try

        CB_Collection.Items.Clear()
        ' Unlike the other lookups, this query has no delete_flag condition, so every collection
        ' row is listed.
        sql = " select Collection FROM Setup_Collection  Order by Collection asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_Collection = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_Collection)
        con.Close()
        DG_TEMP.DataSource = dt_Collection
        Try
            Dim i As Integer = 0
            Do
                CB_Collection.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch : End Try


        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString
        ' The warehouse filter is shown only when the main form's Inventory_Warehouses setting is
        ' "1"; when hidden, its text still holds the default warehouse and still filters the
        ' searches.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If
        CB_Warehouse.Items.Clear()
        ' Items are cleared before binding, since a bound ComboBox cannot also keep its own item
        ' list.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' The text is set again after binding because binding changes the selection, which would
        ' replace the default warehouse set above.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' Loads both name and ID so the picker can show the name while
        ' B_Add_Multiple_Categories_Click copies the ID into the category grid.
        sql = "Select Category,ID
        FROM Setup_Category where delete_Flag='0'  
            Order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_setup_cat = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_setup_cat)
        con.Close()
        CB_Category_Filter.DataSource = dt_setup_cat
        CB_Category_Filter.DisplayMember = dt_setup_cat.Columns("Category").ToString
        CB_Category_Filter.ValueMember = dt_setup_cat.Columns("ID").ToString
        ' Starts with no category selected, so nothing is preset for the add button.
        CB_Category_Filter.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Holds the IN clause built by Filter_My_Categories; it is rebuilt on every search that uses
    ''' it, so it never carries a stale list.
    ''' </summary>
    Public MyCategoryFilter As String

    ''' <summary>
    ''' Builds an IN clause from the IDs in the category grid; rows with IDs 5 and 7 give
    ''' "'5','7',", the Substring gives "5','7", and the clause becomes " and CT_ID in ( '5','7') ".
    ''' </summary>
    Sub Filter_My_Categories()
        Dim Cat_ID, Info, Info_All As String
        Cat_ID = ","
        Info = "'"
        Info_All = ""
        For Each r As DataGridViewRow In DG_Validation_category.Rows
            ' Skips the grid's input row, which has no ID to read.
            If r.IsNewRow Then Continue For
            Info_All = Info_All + Info + DG_Validation_category.Item("ID", r.Index).Value.ToString + Info + Cat_ID
        Next
        ' Drops the first quote and the trailing quote and comma, since the clause supplies them;
        ' with no rows the string is empty and Substring throws an ArgumentOutOfRangeException,
        ' which neither search button catches.
        Info_All = Info_All.Substring(1, Info_All.Length - 3)
        MyCategoryFilter = " and CT_ID in ( '" + Info_All + "') "
    End Sub

    ''' <summary>
    ''' Swallows the single quote (character code 39) so it cannot be typed into the barcode box.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub


    Private Sub T_S_Cachette_Number_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the chosen category name to its ID; when no row matches, reading cell (0, 0) fails and
    ''' the Catch clears both the text and CT_ID.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_CT_ID_temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_CT_ID_temp)
            con.Close()
            DG_TEMP.DataSource = dt_CT_ID_temp
            CT_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_S_Category.Text = ""
            CT_ID = ""
        End Try
    End Sub

    Private Sub P_Gold_Paint(sender As Object, e As PaintEventArgs) Handles P_Gold.Paint
    End Sub

    ''' <summary>
    ''' Same lookup as TextChanged below, but when no supplier matches, the failed cell read clears
    ''' the typed text as well as S_ID.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_S_ID_temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_S_ID_temp)
            con.Close()
            DG_TEMP.DataSource = dt_S_ID_temp
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Opens the remaining-items print form by its default instance; it shares nothing with
        ' this form through this call.
        Frm_Print_Remaining_Items_Reportvb.Show()
    End Sub


    ''' <summary>
    ''' Opens the matching maintenance form, fills its barcode and warehouse fields, and runs its
    ''' search directly so the item appears at once.
    ''' </summary>
    Private Sub B_Maintenance_Click(sender As Object, e As EventArgs) Handles B_Maintenance.Click
        If Barcode = "" Then Exit Sub

        If Inventory_Type <> "Purchase Order" Then
            ' If the form is already open it is brought forward; either way Show is called on the
            ' same default instance, so only one copy exists.
            If Application.OpenForms.OfType(Of Frm_Operations_Inventory_Maintenance_Production).Any Then
                Frm_Operations_Inventory_Maintenance_Production.BringToFront()
                Frm_Operations_Inventory_Maintenance_Production.Show()
            Else
                Frm_Operations_Inventory_Maintenance_Production.Show()
            End If
            ' Reads the barcode from the currently selected row rather than the stored Barcode
            ' field, so both must refer to the same row or a different item is opened.
            Frm_Operations_Inventory_Maintenance_Production.T_S_Barcode.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Inventory_Maintenance_Production.CB_Warehouse_Search.Text = CB_Warehouse.Text
            ' Calls the other form's search handler directly with Nothing arguments; that handler
            ' must not rely on its sender or event args.
            Frm_Operations_Inventory_Maintenance_Production.B_Search_Click(Nothing, Nothing)
        Else
            If Application.OpenForms.OfType(Of Frm_Operations_Inventory_Maintenance_Gold).Any Then
                Frm_Operations_Inventory_Maintenance_Gold.BringToFront()
                Frm_Operations_Inventory_Maintenance_Gold.Show()
            Else
                Frm_Operations_Inventory_Maintenance_Gold.Show()
            End If
            Frm_Operations_Inventory_Maintenance_Gold.T_S_Barcode.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Inventory_Maintenance_Gold.CB_Warehouse_Search.Text = CB_Warehouse.Text
            Frm_Operations_Inventory_Maintenance_Gold.B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Opens the CB_Exclude_Wrong_Items form on the selected barcode and runs its search, using the
    ''' same open-or-bring-forward pattern as the maintenance button.
    ''' </summary>
    Private Sub B_Validation_Click(sender As Object, e As EventArgs) Handles B_Validation.Click
        If Barcode = "" Then Exit Sub

        If Application.OpenForms.OfType(Of CB_Exclude_Wrong_Items).Any Then
            CB_Exclude_Wrong_Items.BringToFront()
            CB_Exclude_Wrong_Items.Show()
        Else
            CB_Exclude_Wrong_Items.Show()
        End If
        CB_Exclude_Wrong_Items.T_Barcode.Text = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
        CB_Exclude_Wrong_Items.B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Records the selected row's barcode and inventory type for the two buttons above.
    ''' </summary>
    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        Try
            ' The last grid row is ignored; clicking it leaves the previously stored values
            ' unchanged.
            If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
                Barcode = DG.Item("Barcode", DG.SelectedRows(0).Index).Value.ToString
                Inventory_Type = DG.Item("Inventory_Type", DG.SelectedRows(0).Index).Value.ToString
            End If
        Catch
            ' On any failure only Barcode is cleared, which is enough to disable both buttons;
            ' Inventory_Type keeps its old value.
            Barcode = ""
        End Try
    End Sub

    ''' <summary>
    ''' Appends the category currently chosen in the picker to DG_Validation_category, which
    ''' Filter_My_Categories reads when the category filter box is checked.
    ''' </summary>
    Private Sub B_Add_Multiple_Categories_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Categories.Click
        Dim DrToAppend As New DataGridViewRow

        DrToAppend.CreateCells(DG_Validation_category)
        ' SelectedItem is the bound DataRowView, so these read its ID and Category columns; cell 0
        ' is left unset.
        DrToAppend.Cells(1).Value = CB_Category_Filter.SelectedItem("ID")
        DrToAppend.Cells(2).Value = CB_Category_Filter.SelectedItem("Category").trim

        ' Nothing stops the same category being added twice; a repeated ID only repeats a value in
        ' the IN list.
        DG_Validation_category.Rows.Add(DrToAppend)

        ' Clears the picker and returns focus so the next category can be typed straight away.
        CB_Category_Filter.Text = ""
        CB_Category_Filter.Focus()
    End Sub

    ''' <summary>
    ''' Main search: builds the query from the filters, binds it to DG and totals the remaining
    ''' quantity.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' The subquery sums validated quantity for the same barcode and warehouse; with no
        ' validation rows Sum returns NULL, so Qty_Validated shows empty rather than 0.
        sql = " Select Barcode,External_Ref_Number, Category, Description,Qty_Inv as [Qty_Remaining],
                 (Select Sum(qty) from Inventory_Validation where 
                Inventory_Validation.Barcode=Inventory.Barcode and 
                Inventory_Validation.Warehouse=Inventory.Warehouse
                and Inventory.Delete_Flag='0' and Inventory_Validation.Delete_Flag='0') as [Qty_Validated],
                Qty as [Qty in Stock],
            G_Weight_Gold,T_Total_Selling,Inventory_Type "

        ' Image_DB is added only on request, so image data is fetched only when images are shown.
        If CB_SHOW_IMAGES.Checked Then
            sql += " ,Image_DB "
        End If


        ' The base filter keeps items with a non-zero remaining quantity, whether positive or
        ' negative, and that are not deleted.
        sql += "
        From Inventory 
            Where Qty_Inv <> 0 And delete_flag ='0'  "

        ' Text filters are concatenated into the SQL with each single quote doubled so it stays
        ' inside the string literal; a prefix "AB" becomes Barcode Like 'AB%'.
        If T_Barcode_Prefix.Text <> "" Then
            sql += " and    Barcode Like '" + T_Barcode_Prefix.Text.Replace("'", "''") + "%' "
        End If

        ' Narrows the non-zero rule to positive remaining quantity only.
        If CB_Pending.Checked Then
            sql += " and  Qty_Inv >0 "
        End If

        If T_Barcode.Text <> "" Then
            sql += " and    Barcode = '" + T_Barcode.Text.Replace("'", "''") + "' "
        End If

        If T_External_Ref_Number.Text <> "" Then
            sql += " and    External_Ref_Number = '" + T_External_Ref_Number.Text.Replace("'", "''") + "' "
        End If

        ' Filters on stock quantity (Qty), not remaining quantity.
        If CB_Qty_Positive.Checked = True Then
            sql += "  and Inventory.QTY>0"
        End If

        If CB_Warehouse.Text <> "" Then
            sql += " and   warehouse ='" + CB_Warehouse.Text.Replace("'", "''") + "' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and category='" + CB_S_Category.Text.Replace("'", "''") + "' "
        End If
        If CB_Collection.Text <> "" Then
            sql += " and Collection='" + CB_Collection.Text.Replace("'", "''") + "' "
        End If

        If CB_Location.Text <> "" Then
            sql += " and Location='" + CB_Location.Text.Replace("'", "''") + "' "
        End If

        If CB_INVENTORY_TYPE.Text <> "" Then
            sql += " and INVENTORY_TYPE='" + CB_INVENTORY_TYPE.Text.Replace("'", "''") + "' "
        End If
        ' The supplier filter applies only when the typed text matched a supplier and left an ID
        ' in S_ID; unmatched text is ignored.
        If CB_Supplier.Text <> "" And S_ID <> "" Then
            sql += " and S_ID ='" + S_ID.Replace("'", "''") + "'"
        End If

        ' This checkbox adds the category-grid IN filter built by Filter_My_Categories.
        If CB_Exclude_Filetered_Suppliers.Checked Then
            Filter_My_Categories()
            sql += MyCategoryFilter
        End If


        ' Only these four exact texts add an ORDER BY; any other text leaves the order to the
        ' database.
        If CB_Sort_By.Text <> "" Then
            If CB_Sort_By.Text = "Barcode Ascending" Then
                sql += " Order By Barcode asc"
            ElseIf CB_Sort_By.Text = "Barcode Descending" Then
                sql += " Order By Barcode Desc"
            ElseIf CB_Sort_By.Text = "Weight Ascending" Then
                sql += " Order By G_Weight_Gold asc"
            ElseIf CB_Sort_By.Text = "Weight Descending" Then
                sql += " Order By G_Weight_Gold Desc"
            End If
        End If

        ' Saved after every clause has been appended, so public_sql matches the statement run
        ' below.
        public_sql = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' Allows up to 400 seconds, since the correlated subquery runs once for each inventory
        ' row.
        cmd.CommandTimeout = 400
        Dim dt = New DataTable
        Call con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        Call con.Close()
        DG.DataSource = dt
        DG.Columns("Category").Width = 150
        DG.Columns("Description").Width = 300
        ' Inventory_Type is kept in the data for the cell-click handler but hidden from the user.
        DG.Columns("Inventory_Type").Visible = False

        ' Clears the other totals because this search computes only the quantity total; they stay
        ' blank until Button1_Click runs.
        T_Total_8K.Text = ""
        T_Total_10K.Text = ""
        T_Total_16K.Text = ""
        T_Total_17K.Text = ""
        T_Total_9K.Text = ""
        T_Total_18K.Text = ""
        T_Total_14K.Text = ""
        T_Total_21K.Text = ""
        T_Total_22K.Text = ""
        T_Total_24K.Text = ""
        T_Total_Silver.Text = ""
        T_Total_MD.Text = ""
        T_Total_OD.Text = ""
        T_Total_CS.Text = ""
        T_Total_Qty.Text = "0"
        T_Total_Labor_Cost_Price.Text = ""


        If CB_SHOW_IMAGES.Checked Then
            Try
                ' The Try ignores the case where Image_DB was not created as an image column.
                CType(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            Catch : End Try
        End If

        Dim I As Integer
        Dim Qty As String
        I = 0

        ' A grid with a single row is skipped; the loop stops at RowCount - 1, so the last row is
        ' never totalled.
        If DG.RowCount <> 1 Then
            Do
                Qty = DG.Item("Qty_Remaining", I).Value.ToString
                ' Adds the row's remaining quantity as a whole number; remaining quantities 2 and
                ' 3 take the total from "0" to 2, then 5.
                T_Total_Qty.Text = CInt(T_Total_Qty.Text) + Qty
                I = I + 1
            Loop Until I = DG.RowCount - 1
        End If
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Parameterized search that returns weight, carat and cost columns and fills every total box;
    ''' it has no location, pending, stock-quantity or sort filters.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        cmd = New SqlCommand
        sql = " Select Barcode, Category, Description,Inventory_Type,G_Item_Type,Qty_Inv,G_Stock_Type,G_Weight_Gold,G_Loss,
                G_Stock_Type2,G_Weight_Gold2,G_Loss2,MD_Carat, OD_Carat, CS_Carat,Gold_Ounce,Silver_Ounce,
            Fixed_Selling_Price,T_Overall_Cost,G_Labor_Cost_Price,G_Labor_Cost_Fixed,Collection,Image_DB From Inventory I
            where Qty_Inv <>0    and delete_flag='0'  "

        ' Each filter appends its clause and adds the matching parameter to the same command, so
        ' clause and parameter always appear together.
        If T_Barcode_Prefix.Text <> "" Then
            sql += " and    Barcode Like @Barcode_Prefix + '%' "
            cmd.Parameters.AddWithValue("@Barcode_Prefix", T_Barcode_Prefix.Text)
        End If
        If T_Barcode.Text <> "" Then
            sql += " and    Barcode = @Barcode "
            cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
        End If
        If T_External_Ref_Number.Text <> "" Then
            sql += " and    External_Ref_Number = @External_Ref_Number "
            cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and   warehouse =@Warehouse "
            cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and category=@Category "
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        End If
        If CB_Collection.Text <> "" Then
            sql += " and Collection=@Collection "
            cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        End If
        If CB_INVENTORY_TYPE.Text <> "" Then
            sql += " and INVENTORY_TYPE=@Inventory_Type "
            cmd.Parameters.AddWithValue("@Inventory_Type", CB_INVENTORY_TYPE.Text)
        End If
        If CB_Supplier.Text <> "" And S_ID <> "" Then
            sql += " and S_ID =@S_ID"
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
        End If
        ' The category IN clause is built from the grid's ID text rather than passed as
        ' parameters.
        If CB_Exclude_Filetered_Suppliers.Checked Then
            Filter_My_Categories()
            sql += MyCategoryFilter
        End If

        ' The command was created empty, so its text and connection are set only after all clauses
        ' are known.
        cmd.CommandText = sql
        cmd.Connection = con
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        Call con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        Call con.Close()
        DG.DataSource = dt

        ' Totals start at "0" because the loop adds numbers to the text; VB converts "0" to a
        ' number before adding.
        T_Total_8K.Text = "0"
        T_Total_10K.Text = "0"
        T_Total_16K.Text = "0"
        T_Total_17K.Text = "0"
        T_Total_9K.Text = "0"
        T_Total_18K.Text = "0"
        T_Total_14K.Text = "0"
        T_Total_21K.Text = "0"
        T_Total_22K.Text = "0"
        T_Total_24K.Text = "0"
        T_Total_Silver.Text = "0"
        T_Total_MD.Text = "0"
        T_Total_OD.Text = "0"
        T_Total_CS.Text = "0"
        T_Total_Qty.Text = "0"
        T_Total_Labor_Cost_Price.Text = "0"

        ' Counting the select list from zero, index 21 is Collection, so this width follows the
        ' column order of the query above.
        DG.Columns(21).Width = 150

        Try
            CType(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch : End Try

        'Total Weights
        Dim I As Integer

        Dim G_Unit, G_Stock_Type, G_Weight_Gold, MD_Carat, OD_Carat, CS_Carat As String
        Dim Qty, Inventory_Type As String
        I = 0

        ' Uses the same row range as the other search: a single-row grid is skipped, and the last
        ' row is never read.
        If DG.RowCount <> 1 Then
            Do
                Inventory_Type = DG.Item("Inventory_Type", I).Value.ToString.Trim
                G_Unit = DG.Item("G_Item_Type", I).Value.ToString
                Qty = DG.Item("Qty_Inv", I).Value.ToString

                G_Stock_Type = DG.Item("G_Stock_Type", I).Value.ToString
                G_Weight_Gold = DG.Item("G_Weight_Gold", I).Value.ToString
                MD_Carat = DG.Item("MD_Carat", I).Value.ToString
                OD_Carat = DG.Item("OD_Carat", I).Value.ToString
                CS_Carat = DG.Item("CS_Carat", I).Value.ToString


                ' Empty carat and weight values become "0" so the conversions below do not fail on
                ' them.
                If MD_Carat = "" Then MD_Carat = "0"
                If OD_Carat = "" Then OD_Carat = "0"
                If CS_Carat = "" Then CS_Carat = "0"
                If G_Weight_Gold = "" Then G_Weight_Gold = "0"

                '==================================  18K
                If G_Stock_Type = "18K" Then
                    ' Piece items add weight times quantity; bulk items add the weight once, since
                    ' it is already the lot's weight: 18K Piece, weight 2.5, Qty 3 adds 7.5, while
                    ' Bulk weight 2.5 adds 2.5. Other units add nothing.
                    If G_Unit = "Piece" Then
                        T_Total_18K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_18K.Text += CDbl(G_Weight_Gold)
                    End If
                    '==================================  14K
                ElseIf G_Stock_Type = "14K" Then
                    If G_Unit = "Piece" Then
                        T_Total_14K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_14K.Text += CDbl(G_Weight_Gold)
                    End If
                    '==================================  8K
                ElseIf G_Stock_Type = "8K" Then
                    If G_Unit = "Piece" Then
                        T_Total_8K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_8K.Text += CDbl(G_Weight_Gold)
                    End If
                    '================================== 10K
                ElseIf G_Stock_Type = "10K" Then
                    If G_Unit = "Piece" Then
                        T_Total_10K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_10K.Text += CDbl(G_Weight_Gold)
                    End If
                    '================================== 16K
                ElseIf G_Stock_Type = "16K" Then
                    If G_Unit = "Piece" Then
                        T_Total_16K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_16K.Text += CDbl(G_Weight_Gold)
                    End If

                    '================================== 17K
                ElseIf G_Stock_Type = "17K" Then
                    If G_Unit = "Piece" Then
                        T_Total_17K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_17K.Text += CDbl(G_Weight_Gold)
                    End If

                    '================================== 9K
                ElseIf G_Stock_Type = "9K" Then
                    If G_Unit = "Piece" Then
                        T_Total_9K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_9K.Text += CDbl(G_Weight_Gold)
                    End If
                    '================================== 21K
                ElseIf G_Stock_Type = "21K" Then
                    If G_Unit = "Piece" Then
                        T_Total_21K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_21K.Text += CDbl(G_Weight_Gold)
                    End If
                    '================================== 22K
                ElseIf G_Stock_Type = "22K" Then
                    If G_Unit = "Piece" Then
                        T_Total_22K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_22K.Text += CDbl(G_Weight_Gold)
                    End If
                    '================================== 24K
                ElseIf G_Stock_Type = "24K" Then
                    If G_Unit = "Piece" Then
                        T_Total_24K.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_24K.Text += CDbl(G_Weight_Gold)
                    End If
                ElseIf G_Stock_Type = "Silver" Then
                    ' Silver is totalled from the same G_Weight_Gold column; stock types not
                    ' listed in this chain add to no weight total.
                    If G_Unit = "Piece" Then
                        T_Total_Silver.Text += G_Weight_Gold * Qty
                    ElseIf G_Unit = "Bulk" Then
                        T_Total_Silver.Text += CDbl(G_Weight_Gold)
                    End If
                End If

                ' Re-reads the raw weight, so the labor cost uses the stored value rather than the
                ' "0" substituted above.
                G_Weight_Gold = DG.Item("G_Weight_Gold", I).Value.ToString

                If Inventory_Type = "Purchase Order" Then
                    If G_Unit = "Piece" Then
                        ' Purchase order piece items: quantity times weight times labor price plus
                        ' quantity times the fixed labor charge; Qty 2, weight 3, price 10, fixed
                        ' 5 adds 60 + 10 = 70.
                        T_Total_Labor_Cost_Price.Text += ((Qty * G_Weight_Gold * DG.Item("G_Labor_Cost_Price", I).Value.ToString) + (Qty * DG.Item("G_Labor_Cost_Fixed", I).Value.ToString))
                    Else
                        ' Any unit other than Piece is costed once for the whole lot: weight times
                        ' labor price plus one fixed charge.
                        T_Total_Labor_Cost_Price.Text += (G_Weight_Gold * DG.Item("G_Labor_Cost_Price", I).Value.ToString) + DG.Item("G_Labor_Cost_Fixed", I).Value.ToString
                    End If
                Else
                    Try
                        ' Other inventory types add their overall cost once, not multiplied by
                        ' quantity; a value that cannot be converted is skipped by the Catch.
                        T_Total_Labor_Cost_Price.Text += CDbl(DG.Item("T_Overall_Cost", I).Value.ToString)
                    Catch : End Try
                End If

                ' Adds this row's Qty_Inv as a whole number, giving the same running sum as the
                ' other search.
                T_Total_Qty.Text = CInt(T_Total_Qty.Text) + Qty

                ' Carats are summed without quantity; if one conversion fails, the remaining carat
                ' totals for that row are skipped as well.
                Try
                    '================================== Diamond 
                    T_Total_MD.Text += CDbl(MD_Carat)
                    T_Total_OD.Text += CDbl(OD_Carat)
                    T_Total_CS.Text += CDbl(CS_Carat)
                Catch : End Try

                I = I + 1
            Loop Until I = DG.RowCount - 1
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change, so S_ID stays set only while the text is exactly a supplier name.
    ''' Any other text is kept with S_ID empty, so it can be typed.
    ''' </summary>
    Private Sub CB_Supplier_TextChanged(sender As Object, e As EventArgs) Handles CB_Supplier.TextChanged
        Try
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_S_ID_temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_S_ID_temp)
            con.Close()
            DG_TEMP.DataSource = dt_S_ID_temp
            ' Checking the row count, instead of letting the cell read fail, keeps partly typed
            ' text in the box while S_ID stays empty.
            If dt_S_ID_temp.Rows.Count > 0 Then
                S_ID = DG_TEMP.Item(0, 0).Value.ToString
            Else
                S_ID = ""
            End If
        Catch
            ' Closes the connection in case the failure happened between Open and Close, so the
            ' next Open in another handler works.
            con.Close()
            ' Clearing the text raises TextChanged again; the empty name matches no supplier, so
            ' that second pass only leaves S_ID empty.
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub

End Class
