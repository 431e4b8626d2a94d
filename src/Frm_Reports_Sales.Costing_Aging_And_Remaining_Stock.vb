' Three report handlers each build a SQL Server query as text, bind the date pickers and filter
' fields as parameters, fill a DataTable over the shared con connection and show it in the DG
' grid. Each query is a UNION ALL of a sales half over order details and a returns half over
' return details. The returns half is filtered by the return's entry date, not the sale date, so a
' return counts in the period it was booked. Button9 totals cost components, Button11 lists each
' sold line with its age and a converted gold weight, and Button10 nets sold against returned
' quantity beside stock on hand. All three reuse the shared sql, cmd and adp variables, so each
' click overwrites what the last one left.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces two summary rows, Sales and Returns, each summing the cost columns held on the
    ''' Inventory rows behind order lines of type Diamond PO or Gold PO.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The Other1 to Other7 column headers are taken from the Frm_Main settings and spliced
        ' into the text as quoted aliases, so the grid headings follow those configured names.
        ' Each SUM has no GROUP BY, so this half always yields exactly one row, with NULL sums
        ' when nothing matches.
        sql = "select 'Sales' as [Type],sum(i.T_Total_Labor) as [Total Labor], 
sum(i.T_Total_Diamonds_Stones) as [Total Stones], 
sum(I.T_Polish) as [Total Polish],  
sum(I.T_Settings) as [Total Settings],  
sum(I.T_Other1) as   '" & Frm_Main.Diamond_PO_Other1 & "',
sum(I.T_Other2) as   '" & Frm_Main.Diamond_PO_Other2.ToUpper & "',
sum(I.T_Other3) as   '" & Frm_Main.Diamond_PO_Other3.ToUpper & "',
sum(I.T_Other4) as   '" & Frm_Main.Diamond_PO_Other4.ToUpper & "',
sum( I.T_Other5) as   '" & Frm_Main.Diamond_PO_Other5.ToUpper & "',
sum(I.T_Other6) as   '" & Frm_Main.Diamond_PO_Other6.ToUpper & "',
sum(I.T_Other7) as   '" & Frm_Main.Diamond_PO_Other7.ToUpper & "'
             from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type in ( 'Diamond PO','Gold PO')
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "


        ' Reaches the same Inventory rows through the return lines (ord.OD_ID = od.ID) and links
        ' each return to its original order through orr.Invoice_number = O.I_ID. Like the sales
        ' half, it always adds one row, so the grid always gets two.
        sql &= " UNION ALL select  'Returns' as [Type] ,sum(i.T_Total_Labor) as [Total Labor], 
sum(i.T_Total_Diamonds_Stones) as [Total Stones], 
sum(I.T_Polish) as [Total Polish],  
sum(I.T_Settings) as [Total Settings],  
sum(I.T_Other1) as   '" & Frm_Main.Diamond_PO_Other1.ToUpper & "',
sum(I.T_Other2) as   '" & Frm_Main.Diamond_PO_Other2.ToUpper & "',
sum(I.T_Other3) as   '" & Frm_Main.Diamond_PO_Other3.ToUpper & "',
sum(I.T_Other4) as   '" & Frm_Main.Diamond_PO_Other4.ToUpper & "',
sum( I.T_Other5) as   '" & Frm_Main.Diamond_PO_Other5.ToUpper & "',
sum(I.T_Other6) as   '" & Frm_Main.Diamond_PO_Other6.ToUpper & "',
sum(I.T_Other7) as   '" & Frm_Main.Diamond_PO_Other7.ToUpper & "'
                               from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I
                    where  I.ID= od.Stock_ID 
               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type in ( 'Diamond PO','Gold PO')
               and Orr.Entry_Date between @Date_From and @Date_To
            and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
               and od.delete_Flag='0'  "


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        ' Pushing the end date to 23:59:59 keeps the whole last day in range. For example, a To
        ' date of the 10th becomes the 10th at 23:59:59, so a line entered at 15:00 on the 10th is
        ' still included.
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim tbl As New DataTable
        ' Fill leaves an already open connection open, so the Finally is what returns con to
        ' closed, even when the query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl
        ' Rows(0) exists here without a count check, because both aggregate halves always return a
        ' row.
        DG.Rows(0).Selected = False

    End Sub


    ''' <summary>
    ''' Lists every sold line and every returned line in the period. Each line shows how many days
    ''' passed between creating the inventory item and selling it, plus a gold weight scaled by the
    ''' configured value for its stock type.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Clear_Fields()
        ' The weight is Weight_Gold * value / 750. With a configured value of 375, 10 g becomes 10
        ' * 375 / 750 = 5, and a value of 750 leaves the weight unchanged. Stock types not in the
        ' CASE give 0.
        sql = "select I.Barcode,od.Description,Od.Qty,OD.Entry_Date as [Sold Date],I.Entry_Date as [Inventory Created Date],DATEDIFF(day, I.Entry_Date, OD.Entry_Date) as [#Days],
 case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K]
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
        If T_Barcode_Filter.Text <> "" Then
            sql &= " and od.barcode = @Barcode "
        End If
        ' Keeps only clients whose Account_Balance lies between -1 and 1 inclusive.
        If CB_Exclude_Customers.Checked = True Then
            sql &= " and C.Account_Balance between -1 and 1"
        End If
        If CB_Stock_Type.Text <> "" Then
            sql &= " And od.Stock_Type=@Stock_Type "
        End If
        If CB_S_Category.Text <> "" Then
            sql &= " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql &= " and od.S_ID=@S_ID "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And I.Collection=@Collection "
        End If
        If CB_Location.Text <> "" Then
            sql &= " and I.Location= @Location "
        End If
        ' Drops orders whose I_ID is '0'.
        If CB_Exclude_Open_Orders.Checked = True Then
            sql &= " and O.I_ID <>'0' "
        End If
        If T_Description_Filter.Text <> "" Then
            sql &= " and  od.description Like '%' + @Description + '%' "
        End If
        If T_REMARKS.Text <> "" Then
            sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        End If
        If T_Model.Text <> "" Then
            sql &= " and I.Model like '%' + @Model + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql &= " and o.I_ID = @Invoice_Number "
        End If
        If T_SALES_SOURCE.Text <> "" Then
            sql &= " and o.Source=@Source "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql &= "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql &= " and O.I_ID <>'0' "
        End If

        ' A UNION ALL result takes its column names from the first SELECT, so the unnamed quantity
        ' and day columns here appear under Qty and #Days. The quantity is negated so returns
        ' subtract when the grid is read as a whole. Sold Date and #Days still use the original
        ' sale date.
        sql &= " UNION ALL select  I.Barcode,od.Description,ord.Qty * (-1) , OD.Entry_Date as [Sold Date],
I.Entry_Date as [Inventory Created Date],DATEDIFF(day, I.Entry_Date, OD.Entry_Date), case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K]
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "

        ' WHERE conditions apply per SELECT, so each filter from the sales half must be repeated
        ' here, or returns would ignore it.
        If T_Barcode_Filter.Text <> "" Then
            sql &= " and od.barcode = @Barcode "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql &= " And od.Stock_Type=@Stock_Type "
        End If
        If CB_Exclude_Customers.Checked = True Then
            sql &= " and C.Account_Balance between -1 and 1"
        End If
        If CB_S_Category.Text <> "" Then
            sql &= " and od.CT_ID=@CT_ID "
        End If
        If CB_Supplier.Text <> "" Then
            sql &= " and od.S_ID=@S_ID "
        End If
        If CB_Collection.Text <> "" Then
            sql &= " And I.Collection=@Collection "
        End If
        If CB_Location.Text <> "" Then
            sql &= " and I.Location= @Location "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql &= " and O.I_ID <>'0' "
        End If
        If T_Description_Filter.Text <> "" Then
            sql &= " and  od.description Like '%' + @Description + '%' "
        End If
        If T_REMARKS.Text <> "" Then
            sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        End If
        If T_Model.Text <> "" Then
            sql &= " and I.Model like '%' + @Model + '%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.Warehouse=@Warehouse "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql &= " and o.I_ID = @Invoice_Number "
        End If
        If T_SALES_SOURCE.Text <> "" Then
            sql &= " and o.Source=@Source "
        End If
        If CB_Other1.Text <> "" Then
            sql &= " And I.Other1 =@Other1 "
        End If
        If CB_Other2.Text <> "" Then
            sql &= " And I.Other2 =@Other2 "
        End If
        If T_Other3.Text <> "" Then
            sql &= "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If T_Other4.Text <> "" Then
            sql &= "  And I.Other4 like '%' + @Other4 + '%' "
        End If
        If CB_Exclude_Open_Orders.Checked = True Then
            sql &= " and O.I_ID <>'0' "
        End If

        ' Every parameter is added whether or not its condition was appended, so the command needs
        ' no bookkeeping of which filters are active. Unreferenced parameters are simply not used
        ' by the text.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        ' If() turns a Nothing field into an empty string, so the parameter always carries a
        ' value.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim tbl As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl
        If DG.Rows.Count > 0 Then
            DG.Rows(0).Selected = False
        End If
        ' Columns 3 and 4 are Sold Date and Inventory Created Date in the select order above.
        ' Reordering the SELECT list would widen different columns.
        DG.Columns(3).Width = 250
        DG.Columns(4).Width = 250
        ' The format is looked up by name, so renaming the Weight 18K alias breaks this line at
        ' run time.
        DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

        ' The totals boxes are emptied rather than recomputed, since this listing does not produce
        ' them.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()

    End Sub


    ''' <summary>
    ''' Shows, per barcode and description, the net quantity sold in the period beside the quantity
    ''' currently in stock.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Clear_Fields()
        ' The outer query folds the sales rows and negated return rows together. For example, 5
        ' sold and 2 returned give rows 5 and -2, which sum to 3.
        sql = "select Temp.Barcode, Temp.Description, sum(Temp.SOLD_QTY) as [SOLD QTY], max(Temp.STOCK_QTY) as [STOCK QTY] 
        from (
        "
        ' I.Qty is selected without aggregation, so it must appear in the GROUP BY of each half.
        sql &= "select I.Barcode,od.Description,Sum(od.Qty) as[SOLD_QTY], I.Qty as [STOCK_QTY]
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.warehouse=@Warehouse"
        End If

        ' This GROUP BY closes the sales half before UNION ALL. The returns half carries its own
        ' grouping.
        sql &= " Group by I.Qty,I.Barcode,od.Description"

        ' STOCK_QTY is repeated in both halves, so the outer query takes MAX rather than SUM. With
        ' I.Qty of 4 in both, SUM would show 8 while MAX shows 4.
        sql &= " UNION ALL select  I.Barcode,od.Description,Sum(ord.Qty) * (-1) , I.Qty as [STOCK QTY]
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "
        If CB_Warehouse.Text <> "" Then
            sql &= " and od.warehouse=@Warehouse"
        End If
        ' The derived table needs the alias Temp for the outer SELECT to reference its columns.
        sql &= " Group by I.Qty,I.Barcode,od.Description 
        ) as Temp
        group by Temp.Barcode, Temp.Description "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Only the warehouse filter applies in this report, so only it is bound beyond the dates.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360
        Dim tbl As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl
        ' The grouped query can return no rows, so Rows(0) is touched only when the grid has one.
        If DG.Rows.Count > 0 Then
            DG.Rows(0).Selected = False
        End If
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()

    End Sub
End Class
