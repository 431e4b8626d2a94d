' Builds and runs inventory reports against the Inventory table and shows them in the DG grid.
' Each report handler builds its SQL text by appending one clause for each filter control that has
' a value. Add_Filter_Parameters then binds every filter value, so any clause can use its
' parameter. Button7_Click produces per-category piece counts and gold weights by unioning three
' inventory-type branches, while Button4_Click lists individual items and then sums pieces, gold
' and carats into form fields. The handlers share the form's sql, cmd, adp and con fields and read
' S_ID, which the supplier combo box handler sets by looking up a supplier name.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports SyriLix.Cls_Other_Functions
Imports System.Drawing.Printing
Imports Seagull.BarTender.Print
Imports System.Runtime.InteropServices

Partial Public Class Frm_Reports_Inventory_New
    Inherits Form


#Region "Form Functions Part 5"


    ''' <summary>
    ''' Category summary report. Each of three UNION ALL branches sums pieces and weight per
    ''' category for its own inventory types, and the outer query adds the branches together per
    ''' category. For example, 3 Rings from purchase orders and 2 from production show as one Rings
    ''' row with 5. Every filter block is repeated in each branch so all three branches apply the
    ''' same conditions.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Clear_Fields()

        ' Set to "1" here and to "0" by Button4_Click, recording which report the grid now holds.
        Category_Report = "1"
        ' The at-most quantity mode compares Qty against T_NUM through @Qty, so it needs a value;
        ' the other quantity modes need none.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then
            LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If
        ' UNION ALL takes its column names from the first query, so the outer select relies on the
        ' aliases here. The aliases in the later branches and the unnamed weight column in the
        ' third branch have no effect on the names.
        sql = " Select Temp.Category, Sum(Temp.TotalCount) as [TotalCount],sum(Temp.TotalWeight) as [TotalWeight] from ("
        ' Weight adds the loss percentage to the gold weight, and only non-Piece rows multiply by
        ' Qty. With G_Weight_Gold 10, G_Loss 5 and Qty 3, a Piece row gives 10 + 10*0.01*5 = 10.5,
        ' and any other item type gives 10.5*3 = 31.5.
        sql &= " Select Category,sum(Qty) as [TotalCount], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [TotalWeight]
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Purchase Order')  " & vbCrLf


        ' Each optional filter is appended only when its control has text, so an empty control
        ' leaves that column unrestricted. The value itself travels as a parameter rather than in
        ' the SQL text.
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If

        ' Filter_My_Suppliers runs before MySupplierFilter is read, and it runs again in each
        ' branch, so every branch appends the same supplier clause.
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If

        If CB_Group.Text <> "" Then
            sql &= " and Item_Group= @Group "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If

        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If

        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If
        ' The radio choice is ANDed with the branch's fixed type list, so it decides which
        ' branches return rows. Gold keeps only this Purchase Order branch, Diamond keeps only the
        ' second and third branches, and All keeps all three.
        If RB_Inventory_Type_All.Checked <> True Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If T_Model.Text <> "" Then
            ' Model, Other3, Other4 and Description match as substrings, while the other text
            ' filters must match exactly.
            sql &= "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked <> True Then
            ' Day-start and day-end times are appended to the two date-picker texts in SQL, so
            ' both end days are included in full.
            sql &= "  and entry_date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' "
        End If
        ' CT_ID and S_ID are form fields rather than controls. In VB a Nothing string equals "",
        ' so an unset ID adds no clause.
        If CT_ID <> "" Then
            sql &= " and CT_ID =@CT_ID "

        End If
        If S_ID <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        ' Greater-than-zero and at-most are exclusive modes, and with neither checked no quantity
        ' clause is added.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If


        ' Second branch: Gold PO and Diamond PO rows, using the same weight formula as the first
        ' branch.
        sql &= "    group by category 
        Union All 
        Select  Category, sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Gold PO','Diamond PO')   
      "
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If

        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If

        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If

        If CB_Group.Text <> "" Then
            sql &= " and Item_Group= @Group "
        End If

        If RB_Inventory_Type_All.Checked <> True Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked <> True Then
            sql &= "  and entry_date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql &= " and CT_ID =@CT_ID "

        End If
        If S_ID <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql &= " and Qty <= @Qty  "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If

        ' Third branch: Production rows, whose weight is the stored 18K gold equivalent times Qty,
        ' for example 2.5 * 4 = 10.
        sql &= "  group by category 
            Union All 
        Select Category ,sum(Qty) as [Total Count],  Sum( T_Equivalent_Gold_18K*Qty)
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Production')   
"
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If


        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql &= MySupplierFilter
        End If

        If CB_COLOR.Text <> "" Then
            sql &= " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql &= " And  Origin=@Origin "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If

        If CB_Group.Text <> "" Then
            sql &= " and Item_Group= @Group "
        End If

        If RB_Inventory_Type_All.Checked <> True Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If T_S_SIZE.Text <> "" Then
            sql &= " And G_Size=@Size "
        End If
        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked <> True Then
            sql &= "  and entry_date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql &= " and CT_ID =@CT_ID "

        End If
        If S_ID <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql &= " and Qty <= @Qty  "
        End If
        If CB_Group.Text <> "" Then
            sql &= " and Item_Group= @Group "
        End If
        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If


        sql &= "   group by category "
        ' Regroups the branch rows so each category appears once, with its pieces and weights
        ' summed across branches.
        sql &= " ) as Temp Group by Temp.Category "
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' 360 seconds, well above the 30-second default, to give the three-branch query time to
        ' finish.
        cmd.CommandTimeout = 360
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill uses the connection opened above and leaves it open, so it is closed explicitly on
        ' the next line.
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
        ' Hides the first result column, which in this query is Category.
        DG.Columns(0).Visible = False

    End Sub

    ''' <summary>
    ''' Item listing followed by totals. The first query fills DG with one row per matching item,
    ''' and the second query sums the same filters into Total_Qty, Total_Gold and Total_Ct. Fewer
    ''' filters apply here than in Button7_Click: there is no group, color, origin, size or supplier
    ''' clause.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Clear_Fields()
        Category_Report = "0"

        ' 'gr' and 'ct' are constant unit columns that appear beside the weight and carat columns
        ' on every row.
        sql = " Select Prefix as [Model],Ref_Number as [Number],Qty as [Pieces],G_Weight_Gold as [14K Gold Weight],'gr' as [Gr],MD_Carat+ OD_Carat + 
        CS_Carat as [Diamonds],'ct' as [Ct]
        From Inventory I Where delete_flag='0' 
                     "
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If

        If RB_Inventory_Type_All.Checked <> True Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql &= " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql &= " and Inventory_Type in ('Purchase Order')"
            End If
        End If

        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If


        If CB_ALL_DATES.Checked <> True Then
            sql &= "  and entry_date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql &= " and CT_ID =@CT_ID "

        End If
        If S_ID <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql &= " and Qty <= @Qty  "
        End If

        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlClient.SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim ds As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
        ' Here the first column is Model, taken from Prefix.
        DG.Columns(0).Visible = False

        ' Rows with an empty MD_Carat add no carats, so the cast to numeric does not fail on them;
        ' their pieces and gold still count. Each carat value is rounded to two decimals before
        ' summing, so 0.125 counts as 0.13.
        sql = " Select sum(Qty) ,sum(G_Weight_Gold) , SUM(case when MD_Carat <>'' then CAST(MD_Carat AS numeric(18, 2)) + CAST(OD_Carat AS numeric(18, 2)) + CAST(CS_Carat AS numeric(18, 2)) end) From Inventory I Where delete_flag='0'
                     "
        ' Unlike the listing query, no inventory-type clause is added here, so the totals cover
        ' every inventory type that passes the remaining filters.
        If CB_Warehouse.Text <> "" Then
            sql &= " And warehouse=@Warehouse "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql &= " And G_Item_Type=@Item_Type "
        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql &= "  And Barcode = @Barcode "
        End If

        If T_Model.Text <> "" Then
            sql &= "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql &= " And Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And Other2 =@Other2 "
        End If
        If CB_Other3.Text <> "" Then
            sql &= "  And Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked <> True Then
            sql &= "  and entry_date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' "
        End If
        If CT_ID <> "" Then
            sql &= " and CT_ID =@CT_ID "

        End If
        If S_ID <> "" Then
            sql &= " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql &= " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql &= " and Qty <= @Qty  "
        End If

        If T_Description.Text <> "" Then
            sql &= " and Description like '%' + @Description + '%' "
        End If
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Filter_Parameters(cmd)
        adp = New SqlClient.SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dtt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtt)
        con.Close()
        ' An aggregate without GROUP BY returns exactly one row even when nothing matches, and in
        ' that case each sum is DBNull, whose ToString is empty. Any exception stops the remaining
        ' assignments silently, leaving those totals as they were.
        Try
            Total_Qty = dtt.Rows(0).ItemArray(0).ToString
            Total_Gold = dtt.Rows(0).ItemArray(1).ToString
            Total_Ct = dtt.Rows(0).ItemArray(2).ToString
        Catch
        End Try

    End Sub

    Private Sub Add_Filter_Parameters(ByVal command As SqlCommand)
        command.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        command.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        command.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        command.Parameters.AddWithValue("@Group", CB_Group.Text)
        command.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        command.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        command.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        command.Parameters.AddWithValue("@Size", T_S_SIZE.Text)
        command.Parameters.AddWithValue("@Model", T_Model.Text)
        command.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        command.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        command.Parameters.AddWithValue("@Other3", CB_Other3.Text)
        command.Parameters.AddWithValue("@Other4", T_Other4.Text)
        command.Parameters.AddWithValue("@From_Date", DTP_From.Text)
        command.Parameters.AddWithValue("@To_Date", DTP_TO.Text)
        ' If(x, "") makes the parameter always carry a string value, even when the ID field is
        ' still Nothing.
        command.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        command.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        command.Parameters.AddWithValue("@Qty", T_NUM.Text)
        command.Parameters.AddWithValue("@Description", T_Description.Text)
    End Sub


    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        ' Swallows the apostrophe key (character code 39) so it cannot be typed into the barcode
        ' box; every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Resolves the chosen supplier name to its ID in S_ID, which the report queries then filter
    ''' on. The result is bound to DG_TEMP and the ID is read from its first cell, so when several
    ''' suppliers share the name the first row wins.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier.SelectedIndexChanged
        Try

            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
            con.Close()
            DG_TEMP.DataSource = ds
            ' When no supplier matches, the grid has no rows and reading cell (0, 0) throws. The
            ' Catch then clears both the box and S_ID, so no supplier clause is applied.
            S_ID = DG_TEMP.Item(0, 0).Value.ToString
        Catch
            ' The failure can come after Open, so the connection is closed here as well; closing
            ' an already closed connection does nothing.
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try

    End Sub


#End Region


    Private Sub T_NUM_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NUM.KeyPress

    End Sub

End Class
