Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Clear_Fields()
        'Load  Reports
        If RB_Services.Checked = True Then
            ' The report is a single statement. Each inner select groups by Description, the
            ' selects are joined with UNION ALL, and the outer query groups by Description again,
            ' so a sale row and its return row collapse into one net line. Plain UNION would merge
            ' two branches that happen to produce identical rows and drop one of them.
            sql = " select Temp.Description, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], '0' as [Equiv_Weight]
            from (
            "
            ' The derived table takes its column names from this first branch, so the outer
            ' Temp.Total and Temp.Total_Sales depend on these aliases. Later branches only need
            ' the same column count and order.
            sql &= " select  Od.Description,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales], 
'0' as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            ' Each branch has its own WHERE, so the warehouse clause is repeated in every branch
            ' before its Group by. Filtering only one side would net filtered sales against
            ' unfiltered returns.
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            'Where Im filtering by O_date it means That The datetime considered and catched is the one of the creation of the Sale, even if this SaleOrder was edited
            sql &= " Group by   Od.Description  "
            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= "  UNION ALL Select Od.Description,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            ' Returns are picked by the return's own Entry_Date only, so a return dated inside the
            ' range is subtracted even when its original sale falls outside it.
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            ' Return prices were multiplied by -1, so the outer SUM nets them: 3 sold for 300 and
            ' 1 returned for 100 gives 300 + (-100) = 200.
            sql &= " Group by   Od.Description ) as Temp
            group by Temp.Description "

        ElseIf RB_GOLD.Checked = True Then
            'Here, I am summing up the STypes per article and per Qty sold, then I need to add a third column that specifies the equivelant weight for every STKI
            sql = " select Temp.Description, sum(Temp.Total_QTY) as [Total QTY], sum(Temp.Total_Sales) as [Total Sales], sum(Temp.Equiv_Weight) as [Equiv Weight]
            from (
            "
            ' Equivalent weight is Weight_Gold times the karat's value divided by
            ' Main_Gold_Fund_Type. With values 18 and 21, 7 g of 18K counts as 7 * 18 / 21 = 6.
            ' Stock types other than the six listed add 0. The values are pasted into the SQL
            ' text, so their string form must read as numbers to SQL Server.
            sql &= "select od.Description,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            'Where Im filtering by O_date it means That The datetime considered and catched is the one of the creation of the Sale, even if this SaleOrder was edited
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If


            ' Filter_My_Categories rebuilds MyCategoryFilter just before it is read. The text
            ' lands after the WHERE conditions and before Group by, once per branch, for the same
            ' reason as the warehouse clause.
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= " Group by od.Description"


            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= " UNION ALL select  od.Description,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "

            ' The return select just appended negates both price and converted weight, so returned
            ' gold is subtracted in the outer sums.
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= "  Group by od.Description ) as Temp
            group by Temp.Description "
        ElseIf RB_Gems.Checked = True Then
            ' Gems carry no weight column, so every branch here must return exactly three columns
            ' to match the outer select.
            sql = " select Temp.Description, sum(Temp.Total_QTY) as [Total QTY], sum(Temp.Total_Sales) as [Total Sales]
            from (
            "
            ' The date bounds are the pickers' dates, running from 00:00:00 AM on the first day
            ' to 11:59:59 PM on the last, and BETWEEN includes both ends.
            sql &= "select od.Description,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If


            sql &= " Group by od.Description "

            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= " UNION ALL select  od.Description,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To 
and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= "  Group by od.Description ) as Temp
            group by Temp.Description "
        Else 'Else is the ALL Radiobutton Case, In this case, I do a Union of the GOLD, Stones, And services below them
            ' All stock types are stacked in one derived table: gold, then stones, then services,
            ' each as sales followed by returns. Every branch must return four columns, hence the
            ' literal '0' weight in the stone and service branches.
            sql = "select Temp.Description, sum(Temp.Total_QTY) as [Total QTY], sum(Temp.Total_Sales) as [Total Sales], sum(Temp.Equiv_Weight) as [Equiv Weight] 
            from (
            "
            'Because I am grouping, An attention must be added, Thats why I can not sum all the details of the inventory except STKI which can easily convert to Number
            sql &= "select od.Description,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            'Where Im filtering by O_date it means That The datetime considered and catched is the one of the creation of the Sale, even if this SaleOrder was edited
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= " Group by od.Description"

            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= " UNION ALL select  od.Description,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= "  Group by od.Description "


            ' These aliases are ignored, because the column names come from the first branch of
            ' the union.
            sql &= " union all select od.Description,Sum(od.Qty) as[Total QTY],Sum(od.Final_Price) as [Total Sales],'0'
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= " Group by od.Description "

            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= " UNION ALL select  od.Description,Sum(ord.Qty)*(-1), 
Sum(ord.Final_Price)*(-1),'0'
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To 
and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If

            sql &= "  Group by od.Description "


            sql &= " Union all select  Od.Description,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If
            'Where Im filtering by O_date it means That The datetime considered and catched is the one of the creation of the Sale, even if this SaleOrder was edited
            sql &= " Group by   Od.Description  "
            'Here, Because We have the return, and because it returns QTY, I need to count The total qty for each article,then parse it with the total qty of Sales(Which are recorded With +) inside the previous query, When invoking it on the grid.
            sql &= "  UNION ALL Select Od.Description,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql &= MyCategoryFilter
            End If
            sql &= " Group by Od.Description ) as Temp
            group by Temp.Description"


        End If


        ' The connection is opened only for this query and closed after Fill.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' The parameter is always added. When the warehouse box is empty, no clause references it
        ' and it has no effect.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' The timeout is in seconds, so 360 allows six minutes.
        cmd.CommandTimeout = 360
        Dim dtb As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb)
        Finally
            con.Close()
        End Try


        DG.DataSource = dtb
        ' Binding leaves the first row selected, and this clears that highlight.
        DG.Rows(0).Selected = False
        ' The total boxes are emptied rather than filled, so totals from an earlier run do not
        ' stay beside the new grid.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()


    End Sub


    ''' <summary>
    ''' Resolves the chosen supplier name to its ID in S_ID. S_ID is "" when the lookup finds
    ''' nothing.
    ''' </summary>
    Private Sub CB_Supplier_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CB_Supplier.SelectedIndexChanged
        Try
            ' Deleted suppliers are skipped. If two live suppliers share a name, the first
            ' returned row wins, and without ORDER BY that order is not fixed.
            sql = " Select ID FROM Suppliers where Name =@Name and delete_flag ='0'  "


            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", CB_Supplier.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Dim dtb2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb2)
            con.Close()

            DG_Drop.DataSource = dtb2
            ' DG_Drop only holds the lookup result, and cell (0,0) is the ID column.
            S_ID = DG_Drop.Item(0, 0).Value.ToString
        Catch 'Incase of the Item does not exist, It will raise a null Error
            ' Any failure, not only a missing name, resets both the box and S_ID.
            con.Close()
            CB_Supplier.Text = ""
            S_ID = ""
        End Try
    End Sub


End Class
