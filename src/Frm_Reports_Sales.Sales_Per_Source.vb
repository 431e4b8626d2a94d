' Produces a sales report per order source, net of returns, and shows it in the grid. Each view is
' one SQL text built up in sql. Every product line adds a sales subquery and a return subquery
' with its amounts negated, the pieces are joined with UNION ALL inside the derived table Temp,
' and the outer query groups by Source. The business name, then the radio buttons, decide which
' subqueries and columns appear, and each checked filter is appended to every subquery before its
' Group by. sql, cmd, adp and con are form members that the employee report in this class also
' uses, so each click reassigns them before the parameters are added, the table is filled and the
' grid is formatted by column position and name.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits Form

    ''' <summary>
    ''' Builds one aggregated sales-and-returns query for the chosen business and product view, runs
    ''' it with the date and filter parameters, and binds the result to the grid.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Called first on every click. Every branch below begins by assigning sql with "=" rather
        ' than appending, so no text from an earlier report carries over.
        Clear_Fields()

        ' Only declared here. The table is created after the query text and parameters are
        ' complete, just before the fill.
        Dim DT As DataTable

        ' The special business name gets GST, EFTPOS and commission columns, which the other views
        ' do not have.
        If Frm_Main.Business_Name = "Example Gems Boutique" Then

            ' UNION ALL takes its column names from the first SELECT only. Every later SELECT
            ' below is matched by position, so all subqueries must list Source, quantity,
            ' subtotal, discount, sales, cost, GST, EFTPOS and revenue in exactly this order.
            sql = "Select Temp.Source,Sum(Temp.Total_Qty) as [Total_Qty],Sum(Temp.Subtotal) as [Subtotal]," & vbCrLf &
                "            Sum(Temp.Discount) as [Discounts],sum(Temp.Total_Sales) as [Total_Sales],Sum(GST) as [GST],Sum(eftpos) as [EFTPOS]," & vbCrLf &
                "                sum(Temp.Total_Cost) as [Total_Cost],Sum(Temp.Total_Revenue) as [Total_Revenue], " & vbCrLf &
                "             Sum(Temp.Total_Revenue)*0.04 as [Total_Comission]," & vbCrLf &
                "              CASE " & vbCrLf &
                "        WHEN Sum(Temp.Total_Sales) = 0 THEN 0 " & vbCrLf &
                "        ELSE (Sum(Temp.Total_Revenue) / Sum(Temp.Total_Sales)) * 100 " & vbCrLf &
                "    END as [MarginProfit%]" & vbCrLf &
                "                From (" & vbCrLf &
                "            "

            ' Worked numbers for one line: Price 100, Qty 2 and Final_Price 180 give Subtotal 200
            ' and Discount 20. With a Piece cost of 25 × 2 = 50, GST is 180/11 ≈ 16.36, EFTPOS is
            ' 1.08 and revenue is 180 − 16.36 − 1.08 − 50 = 112.56.
            sql = sql &
                "select  O.Source,Sum(od.Qty) as [Total_Qty]," & vbCrLf &
                "Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                "            Sum(od.Final_Price) as [Total_Sales]," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],sum(od.Final_Price/11) as [GST]," & vbCrLf &
                "            sum(od.Final_Price*0.006) as [EFTPOS]," & vbCrLf &
                "Sum((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue]" & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID " & vbCrLf &
                "                    and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                "            and od.delete_Flag='0'    "

            ' Every optional filter must be appended before the Group by that closes its subquery.
            ' Each subquery repeats the filters because a WHERE clause applies to one SELECT only,
            ' not to the whole UNION.
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            ' The stock type filter is added only in this non-stones sale subquery and its
            ' matching return half. The stones and service subqueries of this branch never append
            ' it, so a chosen stock type narrows only these two.
            If CB_Stock_Type.Text <> "" Then sql = sql & " And od.Stock_Type=@StockType "
            ' Keeps only clients whose Account_Balance lies within 1 of zero, with both ends
            ' inclusive. A balance of -1 or 1 is kept, and 1.5 is dropped.
            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "
            ' Drops orders whose I_ID is '0'. Only orders that carry an invoice number remain.
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            ' The same check is repeated in each subquery, so Filter_My_Categories runs once for
            ' every subquery in a single click, and each call is followed at once by its append.
            If CB_Exclude_Filetered_Categories.Checked Then

                ' MyCategoryFilter is appended immediately after this call, so the call must come
                ' first. The filter text must either be empty or begin with its own " and ..."
                ' clause, because it is placed directly after a WHERE condition.
                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If

            ' Each subquery yields at most one row per source. With six subqueries in this branch,
            ' the outer query collapses up to six rows per source into one.
            sql = sql & " Group by  O.Source  "
            ' Each return subquery negates its money columns so the outer SUM nets returns against
            ' sales for each source. This subquery negates sum(ord.Qty) as well. The query uses UNION
            ' ALL rather than UNION so that a sales row and a return row with identical values are
            ' not merged into one.
            sql = sql & "  UNION ALL Select  O.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                "            Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1) ,Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],sum(ord.Final_Price/11) *(-1) as [GST], sum(ord.Final_Price*0.006)*(-1) as [EFTPOS]," & vbCrLf &
                "Sum((ord.Final_Price)  - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]" & vbCrLf &
                "          from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                "             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                "        and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                "            "

            ' The return half repeats the sale half's filters, so returns are netted only for the
            ' same warehouse, stock type, clients, group and invoiced orders. Its date range is
            ' tested on Orr.Entry_Date, the return's own date, so a sale made before the range but
            ' returned inside it still reduces this period's totals.
            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            If CB_Stock_Type.Text <> "" Then sql = sql & " And od.Stock_Type=@StockType "
            ' C is joined through the original order O, so the balance test drops the same clients
            ' from the return half as from the sale half.
            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "
            ' O is the original order found through orr.Invoice_number = O.I_ID, so returns
            ' against orders with I_ID '0' are dropped together with their sales.
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            If CB_Exclude_Filetered_Categories.Checked Then

                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If

            ' The next subquery keeps OD.Inventory_Type = 'Stones' while the one above keeps <>
            ' 'Stones', so the stones and non-stones subqueries never select the same order line.
            sql = sql & " Group by  O.Source  "
            ' Stones lines use the same price, discount, cost, GST (Final_Price/11) and EFTPOS
            ' (0.6% of Final_Price) formulas as other goods. The differences are the
            ' Stones_Inventory table and the type filter.
            sql = sql & " Union ALl select  O.Source,Sum(od.Qty) ," & vbCrLf &
                "Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                "            Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],sum(od.Final_Price/11)   as [GST], sum(od.Final_Price*0.006)  as [EFTPOS]," & vbCrLf &
                "Sum((od.Final_Price)  - (od.Final_Price/11) - (od.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue]" & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type= 'Stones'   " & vbCrLf &
                "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                "            and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            If CB_Exclude_Filetered_Categories.Checked Then

                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If

            If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

            sql = sql & " Group by O.Source  "
            sql = sql & "  UNION ALL Select  O.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                "                Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1),Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "            Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],sum(ord.Final_Price/11) *(-1) as [GST], sum(ord.Final_Price*0.006)*(-1) as [EFTPOS]," & vbCrLf &
                "Sum((ord.Final_Price)  - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]           from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S" & vbCrLf &
                "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'" & vbCrLf &
                "             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                "   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                "            "

            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            If CB_Exclude_Filetered_Categories.Checked Then

                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If
            If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

            ' The two service subqueries follow, and they join no stock table at all.
            sql = sql & " Group by  O.Source  "

            ' With no stock table joined, cost still comes from od.Cost_price. A service sold at
            ' 110 with cost 0 gives GST 10, EFTPOS 0.66 and revenue 110 − 10 − 0.66 = 99.34.
            sql = sql & " Union ALl select  O.Source,Sum(od.Qty) as [Total]," & vbCrLf &
                "                    Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                "                Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost],sum(od.Final_Price/11)  as [GST], sum(od.Final_Price*0.006) as [EFTPOS]," & vbCrLf &
                "Sum((od.Final_Price)  - (od.Final_Price/11) - (od.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue] " & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C " & vbCrLf &
                "            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type = 'SERVICE'" & vbCrLf &
                "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                "            and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            If CB_Exclude_Filetered_Categories.Checked Then

                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If
            If CB_Group.Text <> "" Then sql = sql & " and od.Stock_ID in (select I.ID from Inventory I where I.Item_Group= @ItemGroup) "

            sql = sql & " Group by  O.Source "
            sql = sql & "  UNION ALL Select  O.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                "            Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1)," & vbCrLf &
                "Sum(ord.Final_Price)*(-1)," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost],sum(ord.Final_Price/11) *(-1) as [GST], sum(ord.Final_Price*0.006)*(-1) as [EFTPOS]," & vbCrLf &
                "Sum((ord.Final_Price)  - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]" & vbCrLf &
                "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr" & vbCrLf &
                "        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'" & vbCrLf &
                " and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                "   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                "            "

            If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
            If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

            If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"

            If CB_Exclude_Filetered_Categories.Checked Then

                Filter_My_Categories()

                sql = sql & MyCategoryFilter

            End If
            ' This uses the same Inventory lookup as the service sale half, so both halves cover
            ' the same items.
            If CB_Group.Text <> "" Then sql = sql & " and od.Stock_ID in (select I.ID from Inventory I where I.Item_Group= @ItemGroup) "

            ' This is the last subquery of the branch. No UNION follows, so the next text closes
            ' the derived table.
            sql = sql & " Group by  O.Source "


            ' The outer query sums the sales and return rows per source into a single row for each
            ' Source.
            sql = sql & " ) as Temp " & vbCrLf &
                "                Group by Temp.Source"


        Else

            ' In the other views, the radio buttons choose which product lines are totalled:
            ' services, gold or diamonds, gems, or everything else.
            If RB_Services.Checked = True Then

                ' The services view returns only quantity, sales and a constant '0' Equiv Weight.
                ' There are no cost or margin columns, so the later formatting stops at index 4.
                sql = "select Temp.Source, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], '0' as [Equiv Weight] " & vbCrLf &
                    "            from (" & vbCrLf &
                    "            "

                ' No stock table is joined in either services subquery, so only the warehouse,
                ' client balance, open orders and category filters can narrow this view. Stock
                ' type and group are never applied.
                sql = sql & " select  O.Source,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales]," & vbCrLf &
                    "'0' as [Equiv Weight]  " & vbCrLf &
                    "            from Order_Main O, Order_Details OD,Clients C " & vbCrLf &
                    "            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                    "            and OD.Inventory_Type= 'SERVICE'   " & vbCrLf &
                    "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                    "            and od.delete_Flag='0'  "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                sql = sql & " Group by  O.Source  "
                ' The fourth column is a constant '0', like the sale half's, so the outer query
                ' can show a fixed '0' Equiv Weight without summing it.
                sql = sql & "  UNION ALL Select  O.Source,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)," & vbCrLf &
                    "            '0'   " & vbCrLf &
                    "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr" & vbCrLf &
                    "        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                    "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   " & vbCrLf &
                    "and OD.Inventory_Type= 'Service'   " & vbCrLf &
                    " and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                    "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                ' Grouping again by Source merges each source's sale row with its negated return
                ' row. A source that has only returns in the range appears with negative totals.
                sql = sql & " Group by  O.Source ) as Temp" & vbCrLf &
                    "                group by Temp.Source "

            ElseIf RB_GOLD.Checked = True Or RB_Diamonds.Checked = True Then

                ' Margin is net revenue divided by net sales, times 100. For example, 130 over 180
                ' gives about 72.22. The CASE returns 0 when net sales sum to zero, for instance
                ' when every sale in the range was returned, so the division is never by zero.
                sql = "Select Temp.Source,Sum(Temp.Total_Qty) as [Total_Qty],Sum(Temp.Subtotal) as [Subtotal],Sum(Temp.Discount) as [Discounts]," & vbCrLf &
                "                    sum(Temp.Total_Sales) as [Total_Sales]," & vbCrLf &
                "                sum(Temp.Total_Cost) as [Total_Cost],Sum(Temp.Total_Revenue) as [Total_Revenue], " & vbCrLf &
                "                CASE " & vbCrLf &
                "                        WHEN Sum(Temp.Total_Sales) = 0 THEN 0 " & vbCrLf &
                "                        ELSE (Sum(Temp.Total_Revenue) / Sum(Temp.Total_Sales)) * 100 " & vbCrLf &
                "                    END as [MarginProfit%]" & vbCrLf &
                "                From (" & vbCrLf &
                "            "

                ' Outside the special business branch, revenue is simply Final_Price minus cost,
                ' with no GST or EFTPOS deduction. For example, 180 − 50 = 130.
                sql = sql & "select  O.Source,Sum(od.Qty) as [Total_Qty]," & vbCrLf &
                    "Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                    "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                    "            Sum(od.Final_Price) as [Total_Sales]," & vbCrLf &
                    "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost]," & vbCrLf &
                    "Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue]" & vbCrLf &
                    "            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf &
                    "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                    "            and OD.Inventory_Type<> 'Stones' " & vbCrLf &
                    "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                    "            and od.delete_Flag='0'     "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"

                ' This branch runs only when Gold or Diamonds is checked, so the Else part applies
                ' the Diamonds filter. Inventory_Type here is read from the stock record (I), not
                ' from the sale line.
                If RB_GOLD.Checked = True Then sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )" Else sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"

                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                ' This view has only two subqueries: goods from Inventory and their returns.
                ' Stones and services are never included here, whatever filters are set.
                sql = sql & " Group by  O.Source  "
                ' Returns are keyed by Orr.Source, the source stored on the return record, while
                ' the sales above use O.Source. The outer GROUP BY nets the two only where those
                ' values are equal.
                sql = sql & "  UNION ALL Select  Orr.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                    "            Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                    "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1) ,Sum(ord.Final_Price)*(-1)," & vbCrLf &
                    "Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost]," & vbCrLf &
                    "Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]" & vbCrLf &
                    "          from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S" & vbCrLf &
                    "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                    "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                    "             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date    " & vbCrLf &
                    "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                    "        and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                    "            "

                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If RB_GOLD.Checked = True Then sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )" Else sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                ' The non-aggregated column in this SELECT is Orr.Source, so the GROUP BY must
                ' name it too. Grouping by O.Source here would make SQL Server reject the query.
                sql = sql & " Group by  Orr.Source  "

                sql = sql & " ) as Temp " & vbCrLf &
                    "                Group by Temp.Source"

            ElseIf RB_Gems.Checked Then

                ' The gems view returns only quantity and sales, so the grid shows 3 columns.
                sql = "select Temp.Source, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales]" & vbCrLf &
                    "                from (" & vbCrLf &
                    "                "

                ' Gems are lines whose OD.Inventory_Type is 'Stones', joined to Stones_Inventory
                ' so the group can be tested. Only quantity and net sales are summed, with no cost
                ' or margin.
                sql = sql & "select  O.Source,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales]" & vbCrLf &
                    "            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S" & vbCrLf &
                    "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                    "            and OD.Inventory_Type= 'Stones'" & vbCrLf &
                    "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                    "            and od.delete_Flag='0'    "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                sql = sql & " Group by  O.Source  "
                ' After Source it lists two values, which line up by position with the sale half's
                ' Total and Total_Sales.
                sql = sql & "  UNION ALL Select  O.Source,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)" & vbCrLf &
                    "           " & vbCrLf &
                    "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S" & vbCrLf &
                    "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                    "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'" & vbCrLf &
                    " and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                    "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  "

                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If
                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

                sql = sql & " Group by  O.Source ) as Temp" & vbCrLf &
                    "                group by Temp.Source "

            Else

                ' This is the same 8-column shape as the gold and diamonds view. Here it is fed by
                ' up to six subqueries: goods, stones and, unless All But Services is checked,
                ' services, each paired with its returns.
                sql = "Select Temp.Source,Sum(Temp.Total_Qty) as [Total_Qty],Sum(Temp.Subtotal) as [Subtotal],Sum(Temp.Discount) as [Discounts],sum(Temp.Total_Sales) as [Total_Sales]," & vbCrLf &
                    "                sum(Temp.Total_Cost) as [Total_Cost],Sum(Temp.Total_Revenue) as [Total_Revenue], " & vbCrLf &
                    "CASE " & vbCrLf &
                    "        WHEN Sum(Temp.Total_Sales) = 0 THEN 0 " & vbCrLf &
                    "        ELSE (Sum(Temp.Total_Revenue) / Sum(Temp.Total_Sales)) * 100 " & vbCrLf &
                    "    END as [MarginProfit%]" & vbCrLf &
                    "                From (" & vbCrLf &
                    "            "

                ' For item types other than 'Piece', Cost_price is taken as the whole line's cost
                ' and is not multiplied by Qty. A non-Piece line with Cost_price 300 and Qty 2
                ' therefore costs 300, while a Piece line with Cost_price 25 and Qty 2 costs 50.
                sql = sql & "select  O.Source,Sum(od.Qty) as [Total_Qty]," & vbCrLf &
                    "Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                    "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                    "            Sum(od.Final_Price) as [Total_Sales]," & vbCrLf &
                    "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost]," & vbCrLf &
                    "Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue]" & vbCrLf &
                    "            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S" & vbCrLf &
                    "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                    "            and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                    "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                    "            and od.delete_Flag='0'     "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                sql = sql & " Group by  O.Source  "
                ' In this branch, returns are grouped by Orr.Source while sales are grouped by
                ' O.Source. A return is therefore counted under the source recorded on the return,
                ' and the outer GROUP BY merges the two.
                sql = sql & "  UNION ALL Select  Orr.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                    "            Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                    "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1) ,Sum(ord.Final_Price)*(-1)," & vbCrLf &
                    "Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost]," & vbCrLf &
                    "Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]" & vbCrLf &
                    "          from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S" & vbCrLf &
                    "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                    "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'" & vbCrLf &
                    "             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date    " & vbCrLf &
                    "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                    "        and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                    "            "

                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"

                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If

                sql = sql & " Group by  Orr.Source  "
                ' Stones sales are keyed by O.Source and their returns below by Orr.Source, the
                ' same pairing as the goods subqueries.
                sql = sql & " Union ALl select  O.Source,Sum(od.Qty) ," & vbCrLf &
                "Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                "            Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost]," & vbCrLf &
                "Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue]" & vbCrLf &
                "            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S" & vbCrLf &
                "            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  " & vbCrLf &
                "            and OD.Inventory_Type= 'Stones' " & vbCrLf &
                "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                    "            and od.delete_Flag='0'      "

                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "
                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If
                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

                sql = sql & " Group by O.Source  "

                ' For Piece items the return cost is the original Cost_price times the returned
                ' ord.qty, so returning 1 of 2 pieces at cost 25 takes back 25. For other item
                ' types the full od.cost_price is taken back, whatever quantity is returned.
                sql = sql & "  UNION ALL Select  Orr.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                    "                Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                    "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1),Sum(ord.Final_Price)*(-1)," & vbCrLf &
                    "            Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost]," & vbCrLf &
                    "Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue] " & vbCrLf &
                    "from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S" & vbCrLf &
                    "        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                    "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'" & vbCrLf &
                    "             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                    "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                    "   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                    "            "

                If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "
                If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                If CB_Exclude_Filetered_Categories.Checked Then

                    Filter_My_Categories()

                    sql = sql & MyCategoryFilter

                End If
                If CB_Group.Text <> "" Then sql = sql & " and I.Item_Group= @ItemGroup "

                sql = sql & " Group by  Orr.Source  "

                ' Service lines are added only when All But Services is not checked. Lines with
                ' I_ID '0' and lines whose description contains VISA are always left out here.
                If RB_All_But_Services.Checked = False Then
                    sql = sql & " Union ALl select  O.Source,Sum(od.Qty) as [Total]," & vbCrLf &
                        "                    Sum(Od.Price * od.qty) as [Subtotal]," & vbCrLf &
                        "               Sum(Od.Price * od.qty - od.Final_Price) as [Discount]," & vbCrLf &
                        "                Sum(od.Final_Price) as [Total Sales]," & vbCrLf &
                        "Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Total_Cost]," & vbCrLf &
                        "Sum((od.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END)) as [Total_Revenue] " & vbCrLf &
                        "            from Order_Main O, Order_Details OD,Clients C " & vbCrLf &
                        "            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   " & vbCrLf &
                        "            and OD.Inventory_Type = 'SERVICE' and O.I_ID<> '0'  " & vbCrLf &
                        "            and Od.Entry_Date between @DateFrom and @DateTo" & vbCrLf &
                        "            and od.delete_Flag='0'  and OD.Description not like '%VISA%' "

                    If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                    If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                    ' The subquery text already contains O.I_ID <> '0', so appending the same test
                    ' here leaves the result unchanged.
                    If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                    If CB_Exclude_Filetered_Categories.Checked Then

                        Filter_My_Categories()

                        sql = sql & MyCategoryFilter

                    End If
                    ' Service lines join no stock table, so the group is tested by looking up
                    ' Stock_ID in Inventory.
                    If CB_Group.Text <> "" Then sql = sql & " and od.Stock_ID in (select I.ID from Inventory I where I.Item_Group= @ItemGroup) "

                    sql = sql & " Group by  O.Source "
                    ' The VISA test is on the original sale line's description, so a return is
                    ' left out whenever its sale line is.
                    sql = sql & "  UNION ALL Select  Orr.Source,sum(ord.Qty)*(-1)," & vbCrLf &
                   "            Sum(Ord.Price * ord.qty) *(-1)," & vbCrLf &
                   "               Sum(Ord.Price * ord.qty - ord.Final_Price) *(-1)," & vbCrLf &
                    "Sum(ord.Final_Price)*(-1)," & vbCrLf &
                    "Sum(case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END)*(-1) as [Total_Cost]," & vbCrLf &
                    "Sum((ord.Final_Price) - (case when od.item_type ='Piece' then (od.Cost_price*ord.qty) else od.cost_price END))*(-1) as [Total_Revenue]" & vbCrLf &
                     "            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr" & vbCrLf &
                     "        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID" & vbCrLf &
                     "        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'" & vbCrLf &
                     " and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date " & vbCrLf &
                        "                and OD.Description not like '%VISA%' " & vbCrLf &
                     "        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  " & vbCrLf &
                     "   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date   " & vbCrLf &
                     "            "

                    If CB_Exclude_Customers.Checked = True Then sql = sql & " and C.Account_Balance between -1 and 1"
                    If CB_Exclude_Open_Orders.Checked = True Then sql = sql & " and O.I_ID <>'0' "

                    If CB_Warehouse.Text <> "" Then sql = sql & "  And od.warehouse=@Warehouse"
                    If CB_Group.Text <> "" Then sql = sql & " and od.Stock_ID in (select I.ID from Inventory I where I.Item_Group= @ItemGroup) "
                    If CB_Exclude_Filetered_Categories.Checked Then

                        Filter_My_Categories()

                        sql = sql & MyCategoryFilter

                    End If

                    sql = sql & " Group by  Orr.Source "


                End If

                ' This closes the derived table whether or not the service subqueries were added,
                ' because the text before it always ends with a Group by.
                sql = sql & " ) as Temp " & vbCrLf &
                    "                Group by Temp.Source"

            End If

        End If

        ' Only the dates, warehouse, stock type and item group are passed as parameters. The fixed
        ' literals and MyCategoryFilter are part of the command text itself.
        cmd = New SqlCommand(sql, con)
        ' Both dates are sent as dates, not as text. The end time makes the BETWEEN cover the
        ' whole of the last day up to 11:59:59 PM.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' All five parameters are always added, even when the matching clause was not appended.
        ' This keeps every conditional clause that refers to them valid.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' @StockType is referred to only in the special business branch's non-stones subqueries.
        ' In every other view the parameter is sent but never used, which SQL Server accepts.
        cmd.Parameters.AddWithValue("@StockType", CB_Stock_Type.Text)
        ' @ItemGroup is compared either to I.Item_Group or, for service lines, inside the
        ' Inventory lookup. The clause using it is appended only when the group combo is not
        ' empty.
        cmd.Parameters.AddWithValue("@ItemGroup", CB_Group.Text)
        ' The adapter keeps cmd as its SelectCommand, so the timeout set on cmd below still
        ' applies when the adapter fills.
        adp = New SqlDataAdapter(cmd)
        ' The timeout is set in seconds, so 360 allows up to six minutes for the UNION query over
        ' several joins.
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360

        ' A new table is made on each click, so rows from an earlier report never mix with this
        ' one.
        DT = New DataTable
        ' The connection is opened explicitly and closed after Fill. Fill leaves a connection open
        ' if it was already open when it was called.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            ' The connection is closed even when the query throws, for example on a timeout. The
            ' exception still leaves this method, so the grid keeps its previous data and
            ' formatting.
            con.Close()
        End Try
        ' Binding replaces the grid's previous data. The columns that the code below formats and
        ' hides are those the grid generates from DT.
        DG.DataSource = DT

        ' Clears the highlight that the grid places on the first row after binding. The count
        ' check avoids indexing an empty result.
        If DG.Rows.Count > 0 Then DG.Rows(0).Selected = False

        ' The grid is formatted by column position, and the number of columns depends on the
        ' branch. The special business branch returns 11 columns (0 to 10), so every index exists.
        ' The general branch returns 8 columns (0 to 7), so index 8 throws and the catch stops the
        ' loop. The services branch has 4 columns and the gems branch has 3, so they stop sooner.
        ' Any formats already applied stay in place.
        Try
            ' Assuming columns number start from 0
            DG.Columns(1).DefaultCellStyle.Format = "N2"
            DG.Columns(2).DefaultCellStyle.Format = "N2"
            DG.Columns(3).DefaultCellStyle.Format = "N2"
            DG.Columns(4).DefaultCellStyle.Format = "N2"
            DG.Columns(5).DefaultCellStyle.Format = "N2"
            DG.Columns(6).DefaultCellStyle.Format = "N2"
            DG.Columns(7).DefaultCellStyle.Format = "N2"
            DG.Columns(8).DefaultCellStyle.Format = "N2"
            DG.Columns(9).DefaultCellStyle.Format = "N2"
            DG.Columns(10).DefaultCellStyle.Format = "N2"
        Catch

        End Try

        ' This tests the same condition as the query branch, so the columns looked up by name
        ' below are the ones that branch produced.
        If Frm_Main.Business_Name = "Example Gems Boutique" Then
            ' This check applies only in the special business branch. The lookups are by column
            ' name, so they depend on the aliases GST, EFTPOS, Total_Comission and MarginProfit%
            ' in the outer SELECT. A missing column returns Nothing here and throws, because this
            ' code is not inside the Try.
            If Frm_Login.T_USER.Text.ToUpper <> "ADMINUSER" Then

                ' Hiding changes only the display. The values stay in DT and in the grid's rows.
                DG.Columns("GST").Visible = False
                DG.Columns("EFTPOS").Visible = False
                DG.Columns("Total_Comission").Visible = False
                DG.Columns("MarginProfit%").Visible = False
            End If
        End If

        ' Clears the summary text boxes after the grid is loaded. Nothing in this method fills
        ' them afterwards.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()

    End Sub

End Class
