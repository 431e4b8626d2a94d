' Builds and runs a per-employee sales report for the chosen date range and filters, then shows it
' in the grid DG. The click handler picks one of four SQL shapes from the radio buttons: services,
' gold or diamonds, gems, or everything else. Each shape is a set of sales arms and return arms
' joined with UNION ALL inside a derived table Temp, which is grouped again by employee so that
' negated returns net off against sales. Optional warehouse, item-group and excluded-category
' conditions are appended to the arms, all text goes into the form-level sql string, and the
' shared cmd, adp and con fields run it. After the fill, numeric columns get two-decimal
' formatting and the total text boxes are cleared.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form


#Disable Warning IDE1006 ' Naming Styles
    ''' <summary>
    ''' The order of steps is fixed: build the whole text in sql, create the command, bind
    ''' parameters, fill, then format. Each branch starts by assigning sql rather than appending to
    ''' it, so text from an earlier click never carries over.
    ''' </summary>
    Private Sub B_Sales_Employee_Click(sender As Object, e As EventArgs) Handles B_Sales_Employee.Click
#Enable Warning IDE1006 ' Naming Styles

        ' Clear_Fields runs before any query text is built.
        Clear_Fields()
        ' The radio buttons are tested in this order, so only the first checked one counts. When
        ' none of Services, Gold, Diamonds or Gems is checked, the Else branch builds the combined
        ' report.
        If RB_Services.Checked Then
            ' Temp holds one row per employee from sales and one from returns, and the outer sums
            ' net them. For example, a sales row of 5 and 1000 plus a return row of -1 and -200
            ' gives 4 and 800. Equiv Weight is the constant '0' here.
            sql = "select Temp.Employee, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], '0' as [Equiv Weight] 
            from (
            "
            ' Order lines are tied to their order by O_ID and by entry date equal to the order
            ' date. Only SERVICE lines in the range that are not flagged deleted are kept.
            sql += "select  O.Employee,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
'0' as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "


            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Empty warehouse text leaves this condition out, so every warehouse counts;
                ' @Warehouse is still bound later either way.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Each arm groups by employee on its own; the outer query merges the arms.
            sql += " Group by  O.Employee "



            ' -- Adding Return Details Records to the table Grid View



            sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "


            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' The return arm above picks returns by the return's own Entry_Date, not the sale
                ' date. A return inside the range therefore lowers the figures even when its sale
                ' fell before the range. Its quantity and price are multiplied by -1 so the outer
                ' sum subtracts them.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Closes Temp; the outer GROUP BY leaves a single net row per employee.
            sql += " Group by  O.Employee ) as Temp
            group by Temp.Employee "


        ElseIf RB_GOLD.Checked Or RB_Diamonds.Checked Then

            ' The outer query keeps Employee, Total, Total Sales and Equiv Weight. The inner
            ' Comission_Rate column is computed in each arm but never selected here, so it does
            ' not reach the grid.
            sql = "select Temp.Employee, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], 
                    sum(Temp.Equiv_Weight) as [Equiv Weight] From ( "

            ' Equivalent weight is Weight_Gold times the karat value over Main_Gold_Fund_Type,
            ' e.g. with values 18 and 24, 10 g counts as 7.5. Stock types other than the six
            ' listed add 0. The values are pasted into the SQL text, and a zero fund type makes
            ' SQL Server raise divide-by-zero once a matching row is summed.
            sql += "Select  O.Employee,Sum(od.Qty) As [Total],Sum(od.Final_Price) As [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] ,
 SUM(ISNULL(G.Commission_Rate*0.01*od.Final_Price, 0)) as [Comission_Rate]
            from Order_Main O, Order_Details OD,Clients C , Suppliers S , Inventory I Left Join Setup_Item_Group G On G.Item_Group = I.Item_Group 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   "

            ' Gold takes two inventory types, and Diamonds takes only 'Diamond PO'. The same
            ' choice is repeated for the return arm, and both must match so that sales and returns
            ' cover the same items.
            If RB_GOLD.Checked Then
                sql += "   and OD.Inventory_Type in ('Gold PO', 'Purchase Order') "
            Else
                sql += "   and OD.Inventory_Type in ('Diamond PO') "
            End If

            ' Sales lines are picked by their own entry date and must not be flagged deleted.
            sql += "    and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "


            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' The warehouse condition is applied to the sales arm only when a warehouse is
                ' chosen.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' The condition uses I, the Inventory alias joined in this arm. Empty group text
                ' skips it.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If


            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' Filter_My_Categories is called just before MyCategoryFilter is read, and it is
                ' called again for each arm, so every arm gets the filter text as it stands at
                ' that point.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If


            ' Closes the sales arm. The return arm that follows repeats the joins, adds
            ' Order_Return_Details and Order_Return, and negates quantity, price, equivalent
            ' weight and commission.
            sql += " Group by  O.Employee  "


            ' -- Adding Return Details Records to the table Grid View


            sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) ,
           SUM(ISNULL(G.Commission_Rate*0.01*ord.Final_Price, 0)) *(-1)  as [Comission_Rate]
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , 
            Suppliers S , Inventory I  Left Join Setup_Item_Group G On G.Item_Group = I.Item_Group 
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
          "

            ' Same inventory-type choice as the sales arm, for returns.
            If RB_GOLD.Checked Then
                sql += "   and OD.Inventory_Type in ('Gold PO', 'Purchase Order') "
            Else
                sql += "   and OD.Inventory_Type in ('Diamond PO') "
            End If


            ' Returns are linked to the sale by invoice number and selected by the return entry
            ' date.
            sql += "  
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 

        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "

            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the return arm, matching the sales arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' Item-group condition for the return arm, matching the sales arm.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' The category filter is fetched again for the return arm.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            ' Closes Temp and groups the sales and return rows into one row per employee.
            sql += " Group by  O.Employee ) as Temp
            group by Temp.Employee "


        ElseIf RB_Gems.Checked Then

            ' The gems outer query keeps commission under the name [Comission Rate], the same name
            ' the formatting code looks up after the fill.
            sql = "select Temp.Employee, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], 
                sum(Temp.Comission_Rate) as [Comission Rate] From ( "

            ' Commission_Rate is treated as a percentage, so a rate of 5 on a Final_Price of 200
            ' gives 10. With the LEFT JOIN and ISNULL, items whose group has no setup row add 0
            ' instead of being dropped.
            sql += "select  O.Employee,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
             SUM(ISNULL(G.Commission_Rate*0.01*od.Final_Price, 0)) as [Comission_Rate]
            from Order_Main O, Order_Details OD,Clients C , Suppliers S , Stones_Inventory I Left Join Setup_Item_Group G on  G.Item_Group=I.Item_Group
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'  
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "

            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the stones sales arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' The category filter is appended to the stones sales arm.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If


            ' Closes the stones sales arm before the negated return arm.
            sql += " Group by  O.Employee "


            ' -- Adding Return Details Records to the table Grid View


            sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1), 
            SUM(ISNULL(G.Commission_Rate*0.01*ord.Final_Price, 0)) *(-1)  as [Comission_Rate]           
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Suppliers S ,
                Stones_Inventory I Left Join Setup_Item_Group G On G.Item_Group=I.Item_Group
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date  
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "


            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the stones return arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' Item-group condition for the stones return arm.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' The category filter is appended to the stones return arm.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If


            ' Closes Temp and collapses each employee to one net row.
            sql += " Group by  O.Employee ) as Temp
            group by Temp.Employee "


        Else

            'We add the summing of records of Returns to the current SQL statement in the failure when it has
            ' no gold or geml row, check if we working with Free Item Categories then change Stone_Inventory to
            ' to Invetory Table and Inventory_Type='Stones' to <>'Stones'

            'Assuming that item type is not gold or gems, then inventory type is not 'stone'

            'General for all Categories

            sql =
            "Select Temp.Employee,Sum(Temp.Total_Qty) as [Total_Qty],Sum(Temp.Subtotal) as [Subtotal],Sum(Temp.Discount) as [Discounts],sum(Temp.Total_Sales) as [Total_Sales],
                sum(Temp.Total_Cost) as [Total_Cost],Sum(Temp.Total_Revenue) as [Total_Revenue], 
CASE 
        WHEN Sum(Temp.Total_Sales) = 0 THEN 0 
        ELSE (Sum(Temp.Total_Revenue) / Sum(Temp.Total_Sales)) * 100 
    END as [MarginProfit%], SUM(Temp.Comission_Rate) as [Comission Rate]
                From (
            "
            ' MarginProfit% is computed from the netted sums, and the CASE returns 0 when sales
            ' are 0. Subtotal is Price times Qty, and Discount is Subtotal minus Final_Price. For
            ' example, Price 100, Qty 3 and Final_Price 270 give a Subtotal of 300 and a Discount
            ' of 30.
            sql += "select  O.Employee,Sum(od.Qty) as [Total_Qty],
Sum(Od.Price * od.qty) as [Subtotal],
               Sum(Od.Price * od.qty - od.Final_Price) as [Discount],
            Sum(od.Final_Price) as [Total_Sales],
Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],
Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue], SUM(ISNULL(G.Commission_Rate*0.01*od.Final_Price, 0)) as [Comission_Rate]
            from Order_Main O, Order_Details OD,Clients C ,  Suppliers S , Inventory I Left jOin  Setup_Item_Group G on G.Item_Group=I.Item_Group
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'  
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "

            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the non-stone sales arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' In this branch the category filter comes before the group condition; both are
                ' ANDed, so their order does not change the result.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' The item group is matched on Inventory for the non-stone sales arm.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            ' For 'Piece' items, cost is Cost_price times Qty; any other item type uses Cost_price
            ' as the whole line cost. For example, cost 60 and Qty 3 give 180, and revenue is 270
            ' - 180 = 90, a 33.33 margin.
            sql += " Group by  O.Employee  "


            ' -- Adding Return Details Records to the table Grid View


            sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1),
            Sum(Ord.Price * ord.qty) *(-1),
               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1) ,Sum(ord.Final_Price)*(-1),
Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],
Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue],
SUM(ISNULL(G.Commission_Rate*0.01*ord.Final_Price, 0)) *(-1)  as [Comission_Rate]
          from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Suppliers S, Inventory I  Left jOin  Setup_Item_Group G on G.Item_Group=I.Item_Group
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones' 
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  
        and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
            "

            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' The return arm prices the returned quantity at the original line's Cost_price
                ' for 'Piece' items. For other item types it subtracts the line's full cost_price
                ' once for each return row.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                ' The category filter is appended to the non-stone return arm.
                sql = sql & MyCategoryFilter
            End If

            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' Item-group condition for the non-stone return arm.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            ' The arms that follow report stones from Stones_Inventory. UNION ALL matches columns
            ' by position, so each arm must list the same count of columns in the same order.
            sql += " Group by  O.Employee  "


            'Reporting the added stones
            sql += " Union ALl select  O.Employee,Sum(od.Qty) ,
Sum(Od.Price * od.qty) as [Subtotal],
               Sum(Od.Price * od.qty - od.Final_Price) as [Discount],
            Sum(od.Final_Price) as [Total Sales],
Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],
Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue],
 SUM(ISNULL(G.Commission_Rate*0.01*od.Final_Price, 0)) as [Comission_Rate]
            from Order_Main O, Order_Details OD,Clients C , Suppliers S, Stones_Inventory I Left Join Setup_Item_Group G On G.Item_Group=I.Item_Group
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'  
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "


            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the stones sales arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' The category filter is appended to the stones sales arm.
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            ' Adding Filteration by Item Category


            If Me.CB_Group.Text <> "" Then
                ' The item group is matched on Stones_Inventory here.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            ' Closes the stones sales arm.
            sql += " Group by O.Employee  "

            ' Stones returns are negated the same way, with cost taken from the original detail
            ' line.
            sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1),
                Sum(Ord.Price * ord.qty) *(-1),
               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1),Sum(ord.Final_Price)*(-1),
            Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],
Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]  ,
   SUM(ISNULL(G.Commission_Rate*0.01*ord.Final_Price, 0)) *(-1)  as [Comission_Rate] from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
          , Suppliers S  , Stones_Inventory I Left Join  Setup_Item_Group G On G.Item_Group=I.Item_Group
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
            "

            ' Here we add the filter of CB_Warehouse

            If Me.CB_Warehouse.Text <> "" Then
                ' Warehouse condition for the stones return arm.
                sql = sql & "  And od.warehouse=@Warehouse"
            End If

            'Filter the categories not related to gold
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                ' The filter text is appended after the fresh call above.
                sql = sql & MyCategoryFilter
            End If


            ' Adding Filteration by Item Category

            If Me.CB_Group.Text <> "" Then
                ' Item-group condition for the stones return arm.
                sql = sql & " and I.Item_Group= @Item_Group "
            End If

            ' Closes the stones return arm.
            sql += " Group by  O.Employee  "

            'We here in case We don't check the Other  SERVICES will be the sales and return date and make union all
            'to it to add the sales and servies approuriate to this category
            If Me.RB_All_But_Services.Checked = False Then

                ' Service sales and returns are added only when RB_All_But_Services is unchecked.
                ' These arms join no inventory table, so no item-group condition is added, and
                ' commission is the constant '0'.
                sql += " Union All select  O.Employee,Sum(od.Qty) as [Total],
                    Sum(Od.Price * od.qty) as [Subtotal],
               Sum(Od.Price * od.qty - od.Final_Price) as [Discount],
                Sum(od.Final_Price) as [Total Sales],
Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],
Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue] ,
'0'
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE' 
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "


                ' Here we add the filter of CB_Warehouse

                If Me.CB_Warehouse.Text <> "" Then
                    ' Warehouse condition for the service sales arm.
                    sql = sql & "  And od.warehouse=@Warehouse"
                End If

                'Filter the categories not related to gold
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    ' The category filter is still appended to the service arms.
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If


                ' Closes the service sales arm.
                sql += " Group by  O.Employee "
                ' Service returns are negated like the other return arms, with the same seven
                ' columns.
                sql += "  UNION ALL Select  O.Employee,sum(ord.Qty)*(-1),
            Sum(Ord.Price * ord.qty) *(-1),
               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1),
Sum(ord.Final_Price)*(-1),
Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],
Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue],
'0' from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date  
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
            "

                ' Here we add the filter of CB_Warehouse

                If Me.CB_Warehouse.Text <> "" Then
                    ' Warehouse condition for the service return arm.
                    sql = sql & "  And od.warehouse=@Warehouse"
                End If

                'Filter the categories not related to gold
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    ' The filter text is appended after the fresh call above.
                    sql = sql & MyCategoryFilter
                End If


                ' Closes the service return arm.
                sql += " Group by  O.Employee "

            End If

            ' Closes every arm of this branch into Temp and groups the rows by employee.
            sql += " ) as Temp 
                Group by Temp.Employee"

        End If

        ' The command wraps the finished sql text on the shared con connection.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' The command may wait up to 360 seconds, because the unions scan several joined tables.
        cmd.CommandTimeout() = 360
        cmd.CommandTimeout() = 360
        ' Dates are sent as dates with a time added, so the range covers the whole To day
        ' through 23:59:59.
        cmd.Parameters.AddWithValue("@Date_From", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", Me.DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Both filter parameters are bound whether or not the text uses them. An empty box binds
        ' an empty string, but the matching condition was never appended.
        cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Item_Group", Me.CB_Group.Text)
        Dim Dt As New DataTable
        ' The connection is opened by hand; the Finally closes it even if the query throws.
        con.Open()
        Try
            ' ExecuteNonQuery runs the select once. Fill then runs it again on the already open
            ' connection, leaves the connection open, and loads the rows into Dt.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
        Finally
            con.Close()
        End Try

        ' Grid columns follow the outer select of whichever branch ran.
        DG.DataSource = Dt
        ' Clears the highlight the grid puts on its first row after binding.
        DG.Rows(0).Selected = False


        Try
            ' The Else branch yields nine columns, so every format applies. The other branches
            ' yield four columns, so Columns(4) throws, and the empty Catch ends formatting after
            ' columns 1 to 3.
            DG.Columns(1).DefaultCellStyle.Format = "N2"
            DG.Columns(2).DefaultCellStyle.Format = "N2"
            DG.Columns(3).DefaultCellStyle.Format = "N2"
            DG.Columns(4).DefaultCellStyle.Format = "N2"
            DG.Columns(5).DefaultCellStyle.Format = "N2"
            DG.Columns(6).DefaultCellStyle.Format = "N2"
            DG.Columns(7).DefaultCellStyle.Format = "N2"
            ' The column is looked up by name and reached only when all seven indexed columns
            ' exist.
            DG.Columns("Comission Rate").DefaultCellStyle.Format = "N2"
        Catch
        End Try

        ' The total text boxes are cleared so no figures from an earlier run stand beside the new
        ' grid.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()

    End Sub


End Class
