' Builds inventory reports on the DG grid and keeps a small grid of suppliers that the user adds
' to and removes from. Each report button builds a SQL string in the shared sql field. It adds a
' clause only for filter controls that have a value. It then creates the shared cmd on con, binds
' all placeholders through Add_Filter_Parameters, fills a DataTable and shows it. Button5 joins
' three grouped totals with UNION ALL, while Button6 lists single production rows with their
' image. The supplier clause is read from MySupplierFilter right after Filter_My_Suppliers is
' called.
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the totals report. For each of three item kinds (gold, diamond, production) it gives
    ''' one row per category prefix and stock type, and every branch is filtered by the same
    ''' controls.
    ''' </summary>
    Private Sub Button5_Click_2(sender As Object, e As EventArgs) Handles Button5.Click
        ' Total Gold Inventory and  Inventory Stock View
        Clear_Fields()
        Category_Report = "1"

        ' Only the quantity-at-most option needs a number: T_NUM becomes @Qty, so with an empty
        ' box the report stops here before any SQL is built.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then

            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If
        ' Gold branch covers Purchase Order rows joined to their category. Weight adds the loss
        ' percentage: G_Weight_Gold 10 with G_Loss 5 gives 10 + 10*0.01*5 = 10.5. A Piece row
        ' counts that once, and any other item type multiplies it by Qty, so Qty 3 gives 31.5.
        sql = " Select 'Gold Item' as [Item_ Type],SC.Prefix,G_Stock_Type as [Stock Type] ,
            sum(Qty) as [Total Count], 
            Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I, Setup_Category SC 
                Where I.delete_flag ='0' and Inventory_Type in ('Purchase Order')  and Sc.ID=I.CT_ID
"
        ' Each filter is added only when its control has text; the value is never put into the
        ' string but bound later as a parameter with the same name.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse=@Warehouse "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection=@Collection "
        End If
        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type=@Item_Type "
        End If

        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin=@Origin "
        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = @Barcode "
        End If
        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size=@Size "
        End If


        'Exclude / Include Selected Suppliers
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            ' The same call-then-append pair is repeated in each branch so that every SELECT of
            ' the union gets the supplier clause.
            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If
        'Exclude /Include Selected Suppliers

        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql = sql & " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If

        If T_Model.Text <> "" Then
            ' Model, Other3, Other4 and Description match anywhere in the column because % is
            ' added on the server side; a % or _ typed by the user also acts as a wildcard.
            sql = sql & "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql = sql & " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql = sql & " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql = sql & "  And Other3 like '%' + @Other3 + '%' "
        End If


        If T_Other4.Text <> "" Then
            sql = sql & "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked = False Then
            ' BETWEEN includes both ends, and Add_Filter_Parameters stretches the two picked dates
            ' to the start and end of their days.
            sql = sql & "  and entry_date between @Date_From and @Date_To "
        End If

        ' CT_ID and S_ID are form fields, not controls; in VB a Nothing string equals "", so an
        ' unset id adds no clause.
        If Not CT_ID = "" Then
            sql = sql & " and CT_ID =@CT_ID "
        End If
        If Not S_ID = "" Then
            sql = sql & " and S_ID =@S_ID "
        End If

        ' Greater-than-zero hides empty stock, at-most compares with @Qty, and any other choice
        ' adds no quantity clause.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "
        Else
            If RB_QTY_Less_1.Checked = True Then
                sql = sql & " and Qty <= @Qty  "
            End If
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If

        ' Ends the gold SELECT with its GROUP BY and starts the diamond one. With UNION ALL the
        ' result's column names come from the first SELECT, so here only the column count and
        ' order matter. This branch uses the same weight formula over Gold PO and Diamond PO rows.
        sql = sql & "    group by SC.Prefix, G_Stock_Type 
        Union All 
        Select 'Diamond Item'  ,SC.Prefix,G_Stock_Type as [Stock Type] ,sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I , Setup_Category SC Where I.delete_flag ='0' and Inventory_Type in ('Gold PO','Diamond PO') 
            and SC.ID=I.CT_ID
      "

        ' The diamond branch repeats the filters in a different order. Order does not change the
        ' result because every clause is ANDed, but a change to one filter has to be made in all
        ' three branches.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse=@Warehouse "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection=@Collection "
        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type=@Item_Type "
        End If

        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = @Barcode "
        End If



        'Exclude / Include Selected Suppliers
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If
        'Exclude /Include Selected Suppliers


        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql = sql & " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If

        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin=@Origin "
        End If


        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size=@Size "
        End If

        If T_Model.Text <> "" Then
            sql = sql & "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql = sql & " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql = sql & " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql = sql & "  And Other3 like '%' + @Other3 + '%' "
        End If


        If T_Other4.Text <> "" Then
            sql = sql & "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @Date_From and @Date_To "
        End If


        If Not CT_ID = "" Then
            sql = sql & " and CT_ID =@CT_ID "
        End If
        If Not S_ID = "" Then
            sql = sql & " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "
        Else
            If RB_QTY_Less_1.Checked = True Then
                sql = sql & " and Qty <= @Qty  "
            End If
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If

        ' Production branch: the third column is the literal 'Equivalent 18K', yet grouping is
        ' still by G_Stock_Type, so a prefix with several stock types gives several rows with the
        ' same label. Weight is T_Equivalent_Gold_18K times Qty with no Piece case: 2.0 with Qty 4
        ' gives 8.0.
        sql = sql & "  group by SC.Prefix, G_Stock_Type
            Union All 
        Select 'Production Item' ,Sc.Prefix,'Equivalent 18K' ,sum(Qty) as [Total Count],  Sum( T_Equivalent_Gold_18K*Qty)
        From Inventory I, Setup_Category SC 
            Where I.delete_flag ='0' and Inventory_Type in ('Production')
               and I.CT_ID = SC.ID
"
        ' This branch has no Color or Origin filter, unlike the other two.
        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse=@Warehouse "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection=@Collection "
        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type=@Item_Type "
        End If


        'Exclude / Include Selected Suppliers
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If
        'Exclude /Include Selected Suppliers


        If T_S_SIZE.Text <> "" Then
            sql = sql & " And G_Size=@Size "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = @Barcode "
        End If

        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql = sql & " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            Else
                If RB_Inventory_Type_Gold.Checked = True Then
                    sql = sql & " and Inventory_Type in ('Purchase Order')"
                End If
            End If
        End If

        If T_Model.Text <> "" Then
            sql = sql & "  And Model like '%' + @Model + '%' "
        End If

        If CB_Other1.Text <> "" Then
            sql = sql & " And Other1 =@Other1 "
        End If

        If CB_Other2.Text <> "" Then
            sql = sql & " And Other2 =@Other2 "
        End If

        If CB_Other3.Text <> "" Then
            sql = sql & "  And Other3 like '%' + @Other3 + '%' "
        End If


        If T_Other4.Text <> "" Then
            sql = sql & "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @Date_From and @Date_To "
        End If


        If Not CT_ID = "" Then
            sql = sql & " and CT_ID =@CT_ID "
        End If
        If Not S_ID = "" Then
            sql = sql & " and S_ID =@S_ID "
        End If

        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "
        Else
            If RB_QTY_Less_1.Checked = True Then
                sql = sql & " and Qty <= @Qty  "
            End If
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If

        ' No ORDER BY follows, so the order of rows is left to the server.
        sql = sql & "   group by Sc.Prefix, G_Stock_Type "


        ' cmd must be created before Add_Filter_Parameters, which adds to the shared cmd field.
        ' Each parameter is added once even when all three SELECTs use it, since the whole union
        ' runs as one command.
        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        ' 360 seconds, six times the default of 30.
        cmd.CommandTimeout = 360
        Dim dtv As DataTable = New DataTable()
        ' The connection is opened and closed here explicitly. It is closed even when the query
        ' fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtv)
        Finally
            con.Close()
        End Try
        DG.DataSource = dtv
        ' Column 0 is the hidden branch label (Gold Item, Diamond Item or Production Item).
        DG.Columns(0).Visible = False
    End Sub


    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Clear_Fields()
        ' Lists single production rows rather than totals. Unlike Button5 it does not check T_NUM
        ' and has no Model, Size, Other or inventory-type radio filters.
        sql = " Select Image_DB,Entry_date,Barcode,Description,Line1,Line2,Line3,Line4,Line5,Line6 
       From Inventory I Where delete_flag='0' 
                       and Inventory_Type ='Production' "

        If CB_Warehouse.Text <> "" Then
            sql = sql & " And warehouse=@Warehouse "
        End If
        If T_S_REF_NUMBER.Text <> "" Then
            sql = sql & "  And Barcode = @Barcode "
        End If

        If CB_Collection.Text <> "" Then
            sql = sql & " And Collection=@Collection "
        End If

        If CB_Item_Type.Text <> "" Then
            sql = sql & " And G_Item_Type=@Item_Type "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql = sql & "  and entry_date between @Date_From and @Date_To "
        End If


        'Exclude / Include Selected Suppliers
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql = sql & MySupplierFilter
        End If
        'Exclude /Include Selected Suppliers


        If Not CT_ID = "" Then
            sql = sql & " and CT_ID =@CT_ID "
        End If
        If Not S_ID = "" Then
            sql = sql & " and S_ID =@S_ID "
        End If
        If CB_COLOR.Text <> "" Then
            sql = sql & " And G_Color=@Color "
        End If

        If CB_Origin.Text <> "" Then
            sql = sql & " And  Origin=@Origin "
        End If
        If RB_QTY_Greater_Zero.Checked = True Then
            sql = sql & " and QTY > 0 "
        Else
            If RB_QTY_Less_1.Checked = True Then
                sql = sql & " and Qty <= @Qty  "
            End If
        End If

        If T_Description.Text <> "" Then
            sql = sql & " and Description like '%' + @Description + '%' "
        End If


        cmd = New SqlCommand(sql, con)
        Add_Filter_Parameters()
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim dtv As DataTable = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtv)
        Finally
            con.Close()
        End Try
        DG.DataSource = dtv
        ' Mono's grid makes no column for a byte() field (Windows makes an image column after the designer's Column1): add it empty.
        Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Columns(0).Visible = False
        ' The cast expects column 1 to be a DataGridViewImageColumn and throws
        ' InvalidCastException if it is not; Stretch fills each cell with the image without
        ' keeping its aspect ratio.
        CType(DG.Columns(1), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
    End Sub

    ''' <summary>
    ''' Binds every placeholder from the current control values, whether or not the built SQL uses
    ''' it. AddWithValue sends each value as text, so SQL Server converts it where the column holds
    ''' numbers or dates.
    ''' </summary>
    Private Sub Add_Filter_Parameters()
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Barcode", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Size", T_S_SIZE.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", CB_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        ' Each date is sent as the picker's display text plus a time, so the server parses a
        ' string: @Date_From falls at the first second of its day and @Date_To at the last.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text & " 11:59:59 PM")
        ' If() turns a Nothing id into "", matching the empty-string test the report methods use
        ' before adding the CT_ID and S_ID clauses.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Qty", T_NUM.Text)
        cmd.Parameters.AddWithValue("@Num", T_NUM.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
    End Sub

    Private Sub B_Add_Multiple_Suppliers_Click(sender As Object, e As EventArgs) Handles BP_Add_Multiple_Suppliers.Click
        ' Nothing is added unless an item in the list is selected.
        If CB_Supplier_Filter.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim X As New DataGridViewRow
        ' CreateCells gives the row one cell per column of DG_Inventory_Suppliers, so cells 1 and
        ' 2 must exist there. Cell 1 takes the ID and cell 2 the trimmed Supplier name of the
        ' selected item. Adding the same supplier twice gives two rows, since nothing checks for
        ' it.
        X.CreateCells(DG_Inventory_Suppliers)
        X.Cells(1).Value = CB_Supplier_Filter.SelectedItem("ID")
        X.Cells(2).Value = CB_Supplier_Filter.SelectedItem("Supplier").trim
        DG_Inventory_Suppliers.Rows.Add(X)
        ' Clearing the box and returning focus lets the user pick the next supplier at once.
        CB_Supplier_Filter.Text = ""
        CB_Supplier_Filter.Focus()
    End Sub
    Private Sub CB_Supplier_Filter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Supplier_Filter.SelectedIndexChanged

    End Sub

    Private Sub DG_Inventory_Suppliers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Inventory_Suppliers.CellContentClick
        Try
            ' Any content click removes the first selected row, which may not be the clicked one.
            ' With no selection nothing happens, and any exception from the removal is swallowed.
            If DG_Inventory_Suppliers.SelectedRows.Count > 0 Then

                Dim X As DataGridViewRow

                X = DG_Inventory_Suppliers.SelectedRows(0)
                DG_Inventory_Suppliers.Rows.Remove(X)

            End If
        Catch
        End Try
    End Sub
End Class
