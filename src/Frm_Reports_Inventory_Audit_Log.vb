' Lists inventory audit log entries that match the user's filters, or totals them per source. On
' load it fills the category and source drop-downs through the helper grid DG_DROP, then shows and
' fills the warehouse list from shared values on Frm_Main. B_Load_Click builds a detail query with
' quote-escaped literals, keeps its text in Print_SQl and binds the result to DG. B_Load_grp_Click
' builds a grouped query with SQL parameters instead. Both buttons reuse the connection created in
' Load, so Load must have run first.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Inventory_Audit_Log
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Public so other forms can read the last detail query; only B_Load_Click assigns it.
    ''' </summary>
    Public Print_SQl As String
    Private Sub Frm_Reports_Inventory_Audit_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SwitchLanguage(Me, Frm_Main.Default_Language)

        ControlCustomizer.LayoutConfigFromMain(Me)

        ApplyHoverTranslations(Me)

        con = New SqlConnection
        ' Uses the first appSettings entry, so the connection string has to stay first in the
        ' config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)


        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_DROP is a helper grid: each lookup table is bound to it, then read back cell by cell
        ' into the combo box.
        DG_DROP.DataSource = dt
        Try
            ' The loop stops one short of the grid's row count. When the grid has one row or none,
            ' indexing past the end throws, and the empty Catch is what ends the loop.
            Dim i As Integer = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try

        CB_Source.Items.Clear()
        sql = " select Distinct Source FROM Inventory_Audit_log order by source asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As DataTable
        dt1 = New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_DROP.DataSource = dt1
        Try
            Dim i As Integer = 0
            Do
                CB_Source.Items.Add(DG_DROP.Item(0, i).Value.ToString())
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try

        ' The warehouse combo is filled and still filters both queries even when this hides it.
        If Frm_Main.Inventory_Warehouses = "1" Then
            CB_Warehouse.Visible = True
            L_Warehouse.Visible = True
        Else
            CB_Warehouse.Visible = False
            L_Warehouse.Visible = False
        End If

        CB_Warehouse.Items.Clear()

        ' Items.Clear runs before binding because a combo box's Items cannot be changed once
        ' DataSource is set.
        CB_Warehouse.DataSource = Frm_Main.ds_User_Warehouses
        CB_Warehouse.DisplayMember = Frm_Main.ds_User_Warehouses.Columns("Warehouse").ToString
        ' Preselects the default warehouse, so queries start filtered to it unless the user clears
        ' the text.
        CB_Warehouse.Text = Frm_Main.Default_Warehouse.ToString

        ' With the "Off" setting the user is held to the default warehouse.
        If Frm_Main.Gen_Update_Warehouse = "Off" Then
            CB_Warehouse.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Key code 39 is the apostrophe; marking the key handled keeps it out of the box.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
    End Sub
    Public Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click

        sql = "SELECT "
        If CB_With_Images.Checked Then
            sql += " I.Image_DB,"
        End If
        ' Joining on both barcode and warehouse keeps only log rows whose item exists in Inventory
        ' in the same warehouse. "1=1" lets every optional filter below start with "and".
        sql += " IL.Entry_Date, IL.Barcode, IL.Description, IL.Qty,IL.G_Weight_Gold,  IL.Source, IL.Client as [Client/Supplier],IL.Remarks,
                IL.Warehouse,IL.Employee,IL.Weight_Gold as [Inventory Wt A]
            ,IL.Weight_Silver as [Inventory Wt B] ,IL.Stock_Qty as [Inventory Qty],Cost_Price,Selling_Price
                FROM  
                Inventory_Audit_Log IL, Inventory I
            where 1=1 and i.barcode=il.barcode and I.Warehouse=IL.Warehouse "
        If T_S_REF_NUMBER.Text <> "" Then
            ' Doubling single quotes keeps the typed text inside the SQL string literal.
            sql += " and IL.Barcode = '" & Replace(T_S_REF_NUMBER.Text, "'", "''") & "'"
        End If

        If T_NAME_FILTER.Text <> "" Then
            sql += "  and  IL.Client Like  '%" & Replace(T_NAME_FILTER.Text, "'", "''") & "%' "
        End If
        If T_EMPLOYEE.Text <> "" Then
            sql += "  and  IL.Employee Like  '%" & Replace(T_EMPLOYEE.Text, "'", "''") & "%' "
        End If

        If T_Description.Text <> "" Then
            sql += "  and  IL.Description Like  '%" & Replace(T_Description.Text, "'", "''") & "%' "
        End If

        If T_Remark.Text <> "" Then
            ' Rows with a null remark are kept as well as those containing the text.
            sql += "   And (IL.Remarks Like  '%" & Replace(T_Remark.Text, "'", "''") & "%' or IL.remarks is null) "
        End If

        If CB_ALL_DATES.Checked = False Then
            ' Adds times of day to the picker text so both end days are covered. Example: From and
            ' To both showing the same date select that day from 00:00:00 AM through 11:59:59 PM.
            ' SQL Server must be able to parse the picker's text format.
            sql += " and IL.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        If T_External_Ref_Number.Text <> "" Then
            ' Matches the log barcode against non-deleted inventory items that carry this external
            ' reference.
            sql += " and IL.Barcode in (Select Barcode from Inventory where External_Ref_Number ='" & Replace(T_External_Ref_Number.Text, "'", "''") & "' and Delete_Flag='0' ) "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and il.barcode in (Select i.barcode from Inventory I, Setup_Category SC  where Sc.ID=i.CT_ID and sc.Category='" & Replace(CB_S_Category.Text, "'", "''") & "' and sc.Delete_Flag='0')"
        End If
        If CB_Source.Text <> "" Then
            sql += " and source ='" & Replace(CB_Source.Text, "'", "''") & "' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and IL.Warehouse ='" & Replace(CB_Warehouse.Text, "'", "''") & "' "
        End If
        ' Ordering by the log id lists entries in the order they were recorded.
        sql += " order by IL.id asc"
        Print_SQl = sql

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable()
        ' Finally closes the shared connection even if the query fails; the exception still
        ' reaches the caller.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Image_DB is selected only when this box is checked, so the column exists only in that
        ' case.
        If CB_With_Images.Checked Then
            ' Mono's grid makes no column for a byte() field (Windows makes an image column first): add it empty.
            Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            Dim Img As DataGridViewImageColumn = DG.Columns("Image_DB")
            Img.ImageLayout = DataGridViewImageCellLayout.Stretch
        End If
    End Sub
    Private Sub T_Remark_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remark.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses between two print forms depending on whether images were loaded.
    ''' </summary>
    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        If CB_With_Images.Checked Then
            Frm_Print_Audit_Log_With_Images.Show()
        Else
            Frm_Print_Audit_Log.Show()
        End If
    End Sub

    Private Sub B_Load_grp_Click(sender As Object, e As EventArgs) Handles B_Load_grp.Click

        ' Prices are summed only when ISNUMERIC accepts them, cast to NUMERIC(18,2); anything else
        ' counts as 0. Example: cost values '10.5', 'abc' and '4' total 14.50. There is no
        ' Inventory join here, so log rows are totalled whether or not a matching item exists.
        sql = "Select  Source,Sum(Qty) as [Total Qty],
Sum(CASE WHEN ISNUMERIC(Cost_Price)=1 THEN CAST(COST_PRICE AS NUMERIC(18,2)) ELSE '0' END ) AS Total_Cost,
Sum(CASE WHEN ISNUMERIC(Selling_Price)=1 THEN CAST(Selling_Price AS NUMERIC(18,2)) ELSE '0' END ) AS Total_Selling
                FROM  
                Inventory_Audit_Log il where 1=1
				 "
        If T_S_REF_NUMBER.Text <> "" Then
            sql += " and IL.Barcode = @Barcode"
        End If

        If T_NAME_FILTER.Text <> "" Then
            ' Concatenating '%' around the parameter in SQL gives a contains match without putting
            ' user text into the query.
            sql += "  and  IL.Client Like  '%' + @Client + '%' "
        End If
        If T_EMPLOYEE.Text <> "" Then
            sql += "  and  IL.Employee Like  '%' + @Employee + '%' "
        End If

        If T_Description.Text <> "" Then
            sql += "  and  IL.Description Like  '%' + @Description + '%' "
        End If

        If T_Remark.Text <> "" Then
            sql += "   And (IL.Remarks Like  '%' + @Remark + '%' or IL.remarks is null) "
        End If

        If CB_ALL_DATES.Checked = False Then
            ' Dates are still inserted as text here, the same way as in the detail query.
            sql += " and IL.entry_date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_TO.Text & " 11:59:59 PM' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and il.barcode in (Select i.barcode from Inventory I, Setup_Category SC  where Sc.ID=i.CT_ID and sc.Category=@Category and sc.Delete_Flag='0')"
        End If
        If CB_Source.Text <> "" Then
            sql += " and source =@Source "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and Warehouse =@Warehouse "
        End If

        ' One result row per distinct source; any filters above narrow the rows before grouping.
        sql += " group by source"

        cmd = New SqlCommand(sql, con)
        ' All eight parameters are added every time. The query text refers only to those whose
        ' filter was non-empty.
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Client", T_NAME_FILTER.Text)
        cmd.Parameters.AddWithValue("@Employee", T_EMPLOYEE.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Remark", T_Remark.Text)
        cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable
        dt = New DataTable()
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
    End Sub
End Class
