' Two button handlers on the inventory report form. The first builds and runs a category summary
' of stock counts and gold weights, then shows it in the grid DG. The second copies the rows
' currently in DG into the Z_Inventory table and opens the print form. The summary handler builds
' one SQL string from the filter controls, repeating the same filters in each of its three UNION
' ALL parts, then binds every parameter. The print handler reads whatever DG holds, so the grid
' must already show a detailed inventory result with the columns it looks up. Both share the
' form's sql, cmd, adp and con fields, and open con only around each command.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Inventory_New
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        Clear_Fields()
        Category_Report = "1"
        ' The "Qty up to" option compares Qty with @Num, which comes from T_NUM, so the query
        ' cannot run without a number there.
        If RB_QTY_Less_1.Checked = True And T_NUM.Text = "" Then
            Cls_Other_Functions.LocalizedMsgBox("Qty is mandatory")
            Exit Sub
        End If
        ' Gold part, limited to 'Purchase Order' rows. The weight is the gold weight plus G_Loss
        ' percent of it. For example, weight 10 and loss 5 give 10 + 10*0.01*5 = 10.5. A 'Piece'
        ' row adds 10.5 once; any other item type multiplies by Qty, so Qty 3 gives 31.5.
        sql = " Select 'Gold Item' as [Item_Type],Category,G_Stock_Type as [Stock Type] ,sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Purchase Order')  
"
        ' Each optional filter is appended only when its control has text, and a blank control
        ' leaves that column unfiltered. The Other3, Other4, Model and Description filters match
        ' the text anywhere in the value; the rest need an exact match.
        If Not CB_Warehouse.Text = "" Then
            sql += " And warehouse=@Warehouse "
        End If
        If Not CB_Collection.Text = "" Then
            sql += " And Collection=@Collection "
        End If
        If Not CB_Item_Type.Text = "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If
        If Not CB_COLOR.Text = "" Then
            sql += " And G_Color=@Color "
        End If
        If Not CB_Origin.Text = "" Then
            sql += " And  Origin=@Origin "
        End If
        If Not CB_Other1.Text = "" Then
            sql += " And Other1 =@Other1 "
        End If
        If Not CB_Other2.Text = "" Then
            sql += " And Other2 =@Other2 "
        End If
        If Not CB_Other3.Text = "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If Not T_Other4.Text = "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If
        If CB_Group.Text <> "" Then
            sql += " and Item_Group= @Group "
        End If
        If Not T_S_REF_NUMBER.Text = "" Then
            sql += "  And Barcode = @Barcode "
        End If

        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            ' Filter_My_Suppliers runs before MySupplierFilter is appended, so the clause reflects
            ' the current supplier choices. It runs again for each part of the union.
            Filter_My_Suppliers()
            sql += MySupplierFilter
        End If

        ' This list is ANDed with the part's own fixed Inventory_Type list. With the Gold option,
        ' only the Gold part can return rows, because 'Purchase Order' never matches the other
        ' lists. With the Diamond option, the Gold part returns nothing, while the Diamond and
        ' Production parts keep their rows.
        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql += " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If Not T_Model.Text = "" Then
            sql += "  And Model like '%' + @Model + '%' "
        End If

        ' When all dates are not chosen, both ends of the picker range are included.
        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @Date_From and @Date_To "
        End If

        ' CT_ID and S_ID are form fields; an empty value means no filter on that column.
        If CT_ID <> "" Then sql += " and CT_ID =@CT_ID "

        ' With neither currency option checked, rows of both currencies are counted.
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If S_ID <> "" Then sql += " and S_ID =@S_ID "

        ' With neither Qty option checked, rows of any quantity, including zero or negative, are
        ' summed.
        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and Qty <= @Num  "
        End If

        If T_S_SIZE.Text <> "" Then sql += " And G_Size=@Size "
        If T_Description.Text <> "" Then sql += " and Description like '%' + @Description + '%' "
        ' Diamond part, covering 'Gold PO' and 'Diamond PO' rows with the same weight formula. A
        ' UNION takes its column names from the first SELECT, so this part's unnamed label still
        ' lands under Item_Type. Each part has its own WHERE, so every filter must be repeated
        ' here; Color and Origin are not applied in this part or the Production part.
        sql += "    group by category, G_Stock_Type 
        Union All 
        Select 'Diamond Item'  ,Category,G_Stock_Type as [Stock Type] ,sum(Qty) as [Total Count], Sum(case when  G_Item_Type = 'Piece' then (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss) else (G_Weight_Gold+ G_Weight_Gold*0.01*G_Loss)*qty End) as [Total Weight]
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Gold PO','Diamond PO')   
      "
        If Not CB_Warehouse.Text = "" Then
            sql += " And warehouse=@Warehouse "
        End If
        If Not CB_Collection.Text = "" Then
            sql += " And Collection=@Collection "
        End If

        If Not CB_Item_Type.Text = "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql += MySupplierFilter
        End If
        If CB_Group.Text <> "" Then
            sql += " and Item_Group= @Group "
        End If
        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If Not T_S_REF_NUMBER.Text = "" Then
            sql += "  And Barcode = @Barcode "
        End If


        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql += " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If Not T_Model.Text = "" Then
            sql += "  And Model like '%' + @Model + '%' "
        End If
        If Not CB_Other1.Text = "" Then
            sql += " And Other1 =@Other1 "
        End If
        If Not CB_Other2.Text = "" Then
            sql += " And Other2 =@Other2 "
        End If
        If Not CB_Other3.Text = "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If Not T_Other4.Text = "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @Date_From and @Date_To "
        End If
        If CT_ID <> "" Then sql += " and CT_ID =@CT_ID "

        If S_ID <> "" Then sql += " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and Qty <= @Num  "
        End If

        If T_S_SIZE.Text <> "" Then sql += " And G_Size=@Size "
        If T_Description.Text <> "" Then sql += " and Description like '%' + @Description + '%' "
        ' Production part. Stock Type is the fixed label 'Equivalent 18K', and the weight is
        ' T_Equivalent_18K times Qty, so 4.2 with Qty 3 gives 12.6. Grouping is still by
        ' G_Stock_Type, so one category can yield several rows that share this label.
        sql += "  group by category, G_Stock_Type
            Union All 
        Select 'Production Item' ,Category,'Equivalent 18K' ,sum(Qty) as [Total Count],  Sum( T_Equivalent_Gold_18K*Qty)
        From Inventory I Where delete_flag ='0' and Inventory_Type in ('Production')   
"

        If Not CB_Warehouse.Text = "" Then
            sql += " And warehouse=@Warehouse "
        End If
        If Not CB_Collection.Text = "" Then
            sql += " And Collection=@Collection "
        End If
        If Not CB_Item_Type.Text = "" Then
            sql += " And G_Item_Type=@Item_Type "
        End If
        If CB_Exclude_Filetered_Suppliers.Checked = True Or CB_Filter_Suppliers.Checked = True Then
            Filter_My_Suppliers()
            sql += MySupplierFilter
        End If

        If RB_Curr_Sec.Checked = True Then
            sql += " and Secondary_Currency_Flag='1' "
        ElseIf RB_Curr_Prim.Checked = True Then
            sql += " and Secondary_Currency_Flag='0' "
        End If
        If CB_Group.Text <> "" Then
            sql += " and Item_Group= @Group "
        End If
        If Not T_S_REF_NUMBER.Text = "" Then
            sql += "  And Barcode = @Barcode "
        End If

        If RB_Inventory_Type_All.Checked = False Then
            If RB_Inventory_Type_Diamond.Checked = True Then
                sql += " and Inventory_Type in ('Gold PO','Diamond PO','Production')"
            ElseIf RB_Inventory_Type_Gold.Checked = True Then
                sql += " and Inventory_Type in ('Purchase Order')"
            End If
        End If
        If Not T_Model.Text = "" Then
            sql += "  And Model like '%' + @Model + '%' "
        End If
        If Not CB_Other1.Text = "" Then
            sql += " And Other1 =@Other1 "
        End If
        If Not CB_Other2.Text = "" Then
            sql += " And Other2 =@Other2 "
        End If
        If Not CB_Other3.Text = "" Then
            sql += "  And Other3 like '%' + @Other3 + '%' "
        End If
        If Not T_Other4.Text = "" Then
            sql += "  And Other4 like '%' + @Other4 + '%' "
        End If

        If CB_ALL_DATES.Checked = False Then
            sql += "  and entry_date between @Date_From and @Date_To "
        End If


        If CT_ID <> "" Then sql += " and CT_ID =@CT_ID "

        If S_ID <> "" Then sql += " and S_ID =@S_ID "

        If RB_QTY_Greater_Zero.Checked = True Then
            sql += " and QTY > 0 "
        ElseIf RB_QTY_Less_1.Checked = True Then
            sql += " and Qty <= @Num  "
        End If

        If T_S_SIZE.Text <> "" Then sql += " And G_Size=@Size "
        If T_Description.Text <> "" Then sql += " and Description like '%' + @Description + '%' "
        sql += "   group by category, G_Stock_Type "
        ' Every parameter is added whether or not its clause was appended. That way, any clause in
        ' the string finds its value, and the unused ones have no effect.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Warehouse", SqlDbType.NVarChar).Value = CB_Warehouse.Text
        cmd.Parameters.Add("@Collection", SqlDbType.NVarChar).Value = CB_Collection.Text
        cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = CB_Item_Type.Text
        cmd.Parameters.Add("@Color", SqlDbType.NVarChar).Value = CB_COLOR.Text
        cmd.Parameters.Add("@Origin", SqlDbType.NVarChar).Value = CB_Origin.Text
        cmd.Parameters.Add("@Other1", SqlDbType.NVarChar).Value = CB_Other1.Text
        cmd.Parameters.Add("@Other2", SqlDbType.NVarChar).Value = CB_Other2.Text
        cmd.Parameters.Add("@Other3", SqlDbType.NVarChar).Value = CB_Other3.Text
        cmd.Parameters.Add("@Other4", SqlDbType.NVarChar).Value = T_Other4.Text
        cmd.Parameters.Add("@Group", SqlDbType.NVarChar).Value = CB_Group.Text
        cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = T_S_REF_NUMBER.Text
        cmd.Parameters.Add("@Model", SqlDbType.NVarChar).Value = T_Model.Text
        ' Dates go as text with a time suffix, so the range runs from the start of the From day to
        ' the last second of the To day. The text follows the pickers' display format.
        cmd.Parameters.Add("@Date_From", SqlDbType.NVarChar).Value = DTP_From.Text & " 00:00:00 AM"
        cmd.Parameters.Add("@Date_To", SqlDbType.NVarChar).Value = DTP_TO.Text & " 11:59:59 PM"
        ' Concatenating with "" turns a Nothing field into an empty string, so the parameter
        ' always has a value.
        cmd.Parameters.Add("@CT_ID", SqlDbType.NVarChar).Value = CT_ID & ""
        cmd.Parameters.Add("@S_ID", SqlDbType.NVarChar).Value = S_ID & ""
        cmd.Parameters.Add("@Num", SqlDbType.NVarChar).Value = T_NUM.Text
        cmd.Parameters.Add("@Size", SqlDbType.NVarChar).Value = T_S_SIZE.Text
        cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = T_Description.Text
        adp = New SqlDataAdapter(cmd)
        ' The timeout is in seconds and is set before the query executes.
        cmd.CommandTimeout = 360
        Dim dtt0 As New DataTable
        con.Open()
        ' The Finally closes the shared connection even when the query throws; the exception is
        ' not caught here and still reaches the caller.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtt0)
        Finally
            con.Close()
        End Try
        DG.DataSource = dtt0
        ' Column 0 is the Item_Type label (Gold, Diamond or Production Item), which is kept in the
        ' data but hidden in the grid.
        DG.Columns(0).Visible = False
    End Sub

    ''' <summary>
    ''' This handler expects DG to hold a detailed inventory result with columns such as Barcode,
    ''' Description, Inventory_Type and Total Cost, not the category summary above. A missing column
    ''' name makes the lookup fail.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        ' Sorting first makes the rows, and so the inserts, follow ascending barcode order.
        DG.Sort(DG.Columns("Barcode"), ListSortDirection.Ascending)
        Try
            ' The print table is emptied before it is refilled, so it only holds this run's rows.
            ' An error here is reported and the inserts are not run.
            sql = " delete Z_Inventory"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            Cls_Other_Functions.LocalizedMsgBox(ex.Message)
            Exit Sub
        End Try
        Dim i As Int16 = 0
        ' The loop stops one short of Rows.Count, leaving out the final grid row, which is the
        ' blank new-row line when the grid allows adding rows.
        Do While i < DG.Rows.Count - 1
            sql = "insert into Z_Inventory (  Barcode, Barcode1,Category,Description,
                            Inventory_Type,Item_Type, Qty,
                Equivalent_18K,Equivalent_952,Total_Labor,Total_Stones,Total_Cost,Selling_Price, 
              T_18K, T_952,T_Labor, T_Stones, T_Cost, T_Qty,Equivalent_Platinum,Entry_Date,Stock_Type)  values (@Barcode, @Barcode1,@Category,@Description,
                @Inventory_Type,@Item_Type,@Qty,@Equivalent_18K,@Equivalent_952,@Total_Labor,@Total_Stones,@Total_Cost,@Selling_Price,
                   @T_18K, @T_952,@T_Labor,@T_Stones,@T_Cost,@T_Qty,@Equivalent_Platinum,@Entry_Date,@Stock_Type) "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Barcode", SqlDbType.NVarChar).Value = DG.Item("Barcode", i).Value.ToString
            ' Barcode1 is the barcode wrapped in asterisks, the start and stop framing that Code
            ' 39 barcode fonts use to print scannable text.
            cmd.Parameters.Add("@Barcode1", SqlDbType.NVarChar).Value = "*" & DG.Item("Barcode", i).Value.ToString & "*"
            cmd.Parameters.Add("@Category", SqlDbType.NVarChar).Value = DG.Item("Category", i).Value.ToString
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item("Description", i).Value.ToString
            cmd.Parameters.Add("@Inventory_Type", SqlDbType.NVarChar).Value = DG.Item("Inventory_Type", i).Value.ToString
            cmd.Parameters.Add("@Item_Type", SqlDbType.NVarChar).Value = DG.Item("G_Item_Type", i).Value.ToString
            cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG.Item("Qty", i).Value.ToString
            ' Numeric cells are read as text, converted to Double and rounded to two places, so
            ' 12.3456 is stored as "12.35". A blank or non-numeric cell makes CDbl throw, and only
            ' the delete above is inside a Try/Catch.
            cmd.Parameters.Add("@Equivalent_18K", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Equivalent 18K", i).Value.ToString), 2))
            cmd.Parameters.Add("@Entry_Date", SqlDbType.NVarChar).Value = DG.Item("Entry_Date", i).Value.ToString
            cmd.Parameters.Add("@Stock_Type", SqlDbType.NVarChar).Value = DG.Item("G_Stock_Type", i).Value.ToString
            cmd.Parameters.Add("@Equivalent_952", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Equivalent Silver", i).Value.ToString), 2))
            cmd.Parameters.Add("@Total_Labor", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Labor", i).Value.ToString), 2))
            cmd.Parameters.Add("@Total_Stones", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Diamonds/Stones", i).Value.ToString), 2))
            cmd.Parameters.Add("@Total_Cost", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Cost", i).Value.ToString), 2))
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = CStr(Math.Round(CDbl(DG.Item("Total Selling", i).Value.ToString), 2))
            ' These report totals come from the form's total boxes with thousands separators
            ' removed, so "1,234.50" becomes "1234.50". Every inserted row carries the same
            ' totals.
            cmd.Parameters.Add("@T_18K", SqlDbType.NVarChar).Value = T_Equivalent_18.Text.Replace(",", "")
            cmd.Parameters.Add("@T_952", SqlDbType.NVarChar).Value = T_Equivalent_Silver.Text.Replace(",", "")
            cmd.Parameters.Add("@T_Labor", SqlDbType.NVarChar).Value = T_Total_Labor_Cost_Price.Text.Replace(",", "")
            cmd.Parameters.Add("@T_Stones", SqlDbType.NVarChar).Value = T_Total_Stones_Cost_Price.Text.Replace(",", "")
            cmd.Parameters.Add("@T_Cost", SqlDbType.NVarChar).Value = T_Total_Cost.Text.Replace(",", "")
            cmd.Parameters.Add("@T_Qty", SqlDbType.NVarChar).Value = T_Total_Qty.Text.Replace(",", "")
            cmd.Parameters.Add("@Equivalent_Platinum", SqlDbType.NVarChar).Value = T_Equivalent_995.Text.Replace(",", "")
            ' The connection is opened and closed around each insert. If an insert fails, the rows
            ' inserted before it stay in Z_Inventory and the print form is not opened.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            i += 1
        Loop
        ' The receiver value is set before Show, so the print form already has it when it opens.
        Frm_Print_Inventory_Dyanmic.receiver = "Gold Report"
        Frm_Print_Inventory_Dyanmic.Show()
    End Sub
End Class
