' Builds and runs a sales-by-category report for a date range and an optional warehouse, with
' returns netted against sales. The radio buttons pick one query shape. Each shape has an inner
' UNION ALL of a sales SELECT and a returns SELECT whose quantities, amounts and weights are
' multiplied by -1, wrapped in an outer query that sums per category, or per inventory type for
' services. The finished text goes into a SqlCommand with date and warehouse parameters, is filled
' into a DataTable and bound to the grid DG. sql, cmd and adp are rebuilt on every click, while
' con is only opened and closed here.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clear_Fields runs before any query text is built, so the previous report's output is reset
    ''' even if the new query later fails.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Clear_Fields()
        ' The branches are tested in the order Services, Gold, Diamonds, Gems. Any other
        ' selection, including the All but services button, falls through to the final Else.
        If RB_Services.Checked Then
            ' The outer query groups by Inventory_Type, so it returns one net row for each type
            ' string the inner selects produce. Equiv Weight is a constant '0', because no weight
            ' is computed for services.
            sql = "select Temp.Inventory_Type, sum(Temp.Total) as [Total], sum(Temp.Total_Sales) as [Total Sales], '0' as [Equiv Weight]
            from (
            "


            ' This is the sales half. Each order line is joined to its header by order id and
            ' matching entry date, and only non-deleted SERVICE lines whose entry date falls in
            ' the range are kept.
            sql += " select  Od.Inventory_Type,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
'0' as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @DateFrom and @DateTo
            and od.delete_Flag='0'  "
            ' The warehouse condition is added only when the combo box has text. It must be
            ' appended before the GROUP BY that follows, since it belongs to this SELECT's WHERE
            ' clause. Each SELECT in the union gets its own copy, so sales and returns are
            ' filtered alike.
            If CB_Warehouse.Text <> "" Then sql += "  And od.warehouse=@Warehouse"
            sql += " Group by   Od.Inventory_Type  "
            ' This is the returns half. A return detail is tied to the sold line through OD_ID and
            ' to its invoice through Invoice_number = I_ID. It is picked by the return's own entry
            ' date, so a return made in the range counts even when the sale was earlier. Negated
            ' values net out: 10 sold and 3 returned sum to 7.
            sql += "  UNION ALL Select Od.Inventory_Type,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql += "  And od.warehouse=@Warehouse"
            ' Closing Temp here lets the outer GROUP BY fold each type's positive sales row and
            ' negative returns row into one net row.
            sql += " Group by   Od.Inventory_Type 
            ) as Temp
            group by Temp.Inventory_Type "

        ElseIf RB_GOLD.Checked Then

            ' The gold report keeps lines typed Purchase Order or Gold PO. Each line's category
            ' comes from the Inventory row its Stock_ID points to, and Suppliers is joined through
            ' I.S_ID.
            sql = "select Temp.Category, sum(Temp.Total_Sold_QTY) as [Total Sold QTY], max(Temp.Remaining_Stock_QTY) as [Remaining Stock QTY], 
sum(Temp.Total_Sales) as [Total Sales], Sum(temp.Equiv_Weight) as [Equiv Weight] 
            from (
            "
            ' The remaining-stock subquery is correlated on OD.CT_ID. SQL Server therefore
            ' requires CT_ID in the GROUP BY. Rows come out per category and CT_ID, and the outer
            ' query sums them per category. Sales and returns rows both carry the category's
            ' remaining stock, so that column is taken once (max), not summed.
            sql += "select I.Category,Sum(od.Qty) as [Total_Sold_QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID) as [Remaining_Stock_QTY],
            Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
and (Od.Inventory_Type = 'Purchase Order' or od.Inventory_Type = 'Gold PO')

and Od.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0' "
            ' The warehouse filter sits before the CT_ID grouping, so only lines from that
            ' warehouse reach the per-category sums.
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += " Group by I.Category,OD.CT_ID"

            ' Equiv Weight multiplies each line's Weight_Gold by the Frm_Main factor for its
            ' Stock_Type and divides by Main_Gold_Fund_Type. Both values are pasted into the SQL
            ' text as literals, not parameters. The multiply is applied before the divide: a
            ' weight of 10 with a factor of 3 and a divisor of 4 gives 30 / 4 = 7.5. A Stock_Type
            ' outside the six listed adds 0. This returns half negates the same CASE over the sold
            ' line's weight.
            sql += " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
and (Od.Inventory_Type = 'Purchase Order' or od.Inventory_Type = 'Gold PO')
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            ' The outer GROUP BY on Category alone merges all CT_ID rows of a category, so its
            ' sold quantity, sales and weight are totals across every CT_ID in it.
            sql += "  Group by I.Category,od.CT_ID 
            ) as Temp
            group by Temp.Category"


        ElseIf RB_Diamonds.Checked Then


            ' The diamond report has the same five-column shape as the gold report, including the
            ' karat-based weight from Weight_Gold.
            sql = "select Temp.Category, sum(Temp.Total_Sold_QTY) as [Total Sold QTY], max(Temp.Remaining_Stock_QTY) as [Remaining Stock QTY],
sum(Temp.Total_Sales) as [Total Sales], Sum(temp.Equiv_Weight) as [Equiv Weight] 
            from(
            "
            ' This differs from the gold sales half only in the line type, which is restricted to
            ' Diamond PO.
            sql += "select I.Category, Sum(od.Qty) as[Total_Sold_QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining_Stock_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
and (Od.Inventory_Type = 'Diamond PO')
and Od.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += " Group by I.Category,od.CT_ID"

            ' In a UNION, column names come from the first SELECT, so aliases written in this
            ' returns half do not change the result's headers.
            sql += " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and (Od.Inventory_Type = 'Diamond PO')
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += "  Group by I.Category,od.CT_ID 
            ) as Temp
            group by Temp.Category "


        ElseIf RB_Gems.Checked Then

            ' The gems report has three columns, with no remaining stock and no weight. Its items
            ' are looked up in Stones_Inventory rather than Inventory.
            sql = "select Temp.Category, sum(Temp.Total_QTY) as [Total QTY], sum(Temp.Total_Sales) as [Total Sales]
            from (
            "

            sql += "select I.Category,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo 
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            ' Grouping by Category alone is enough here, because no correlated subquery needs
            ' CT_ID.
            sql += " Group by I.Category "
            sql += " UNION ALL select  I.Category,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo 
and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += "  Group by I.Category 
            ) as Temp
            group by Temp.Category"


        Else
            ' The combined report merges four inner selects under one outer GROUP BY: non-stone
            ' sales and returns joined to Inventory, and stone sales and returns joined to
            ' Stones_Inventory. A category name found in both inventories therefore becomes one
            ' merged row.
            sql = "select Temp.Category, sum(Temp.Total_QTY) as [Total QTY], max(Temp.Remaining_Stock_QTY) as [Remaining Stock QTY], sum(Temp.Total_Sales) as [Total Sales], Sum(temp.Equiv_Weight) as [Equiv Weight]  
            from (
            "
            ' This non-stone side takes every line type except Stones, with the same karat-based
            ' weight as the gold report.
            sql += "select I.Category,Sum(od.Qty) as[Total_QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining_Stock_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += " Group by I.Category,od.CT_ID "
            sql += " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += "  Group by I.Category,od.CT_ID "
            ' Stone rows carry '0' for Equiv Weight. Their remaining-stock subquery still reads
            ' the inventory table by CT_ID, not Stones_Inventory.
            sql += " union all select I.Category,Sum(od.Qty) as[Total QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY],Sum(od.Final_Price) as [Total Sales],'0'
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @DateFrom and @DateTo 
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            sql += " Group by I.Category,od.CT_ID "
            sql += " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], 
Sum(ord.Final_Price)*(-1),'0'
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @DateFrom and @DateTo 
and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then sql += " and od.warehouse=@Warehouse"
            ' Service rows added after this point come after the outer GROUP BY, so they are not
            ' merged into any category.
            sql += "  Group by I.Category,od.CT_ID 
            ) as Temp
            group by Temp.Category "
            ' When All but services is not checked, service sales and returns are appended as rows
            ' of their own. Each is grouped by its own Inventory_Type, so sales and returns show
            ' as separate positive and negative rows rather than one net row.
            If RB_All_But_Services.Checked = False Then
                ' The five columns line up with the outer select: the type name fills Category,
                ' and '0' fills both remaining stock and weight.
                sql += " Union all select  Od.Inventory_Type, Sum(od.Qty) as [Total],'0',Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @DateFrom and @DateTo
            and od.delete_Flag='0'  "
                If CB_Warehouse.Text <> "" Then sql += "  And od.warehouse=@Warehouse"
                sql += " Group by   Od.Inventory_Type  "
                sql += "  UNION ALL Select Od.Inventory_Type,sum(ord.Qty)*(-1),'0', Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @DateFrom and @DateTo and od.delete_Flag='0'  "
                If CB_Warehouse.Text <> "" Then sql += "  And od.warehouse=@Warehouse"
                sql += " Group by   Od.Inventory_Type "
            End If

        End If
        ' Whichever branch ran, sql now holds one complete statement. It uses @DateFrom and
        ' @DateTo, and @Warehouse when a warehouse filter was added.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is set to 360 seconds, six minutes, instead of the SqlCommand default of 30.
        cmd.CommandTimeout = 360
        ' BETWEEN is inclusive on both ends, so the start is pinned to midnight and the end to one
        ' second before the next midnight. For example, 1st to 3rd covers 1st 00:00:00 through 3rd
        ' 23:59:59, three whole days.
        cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Warehouse is always added, even when no condition refers to it, and SQL Server accepts
        ' a parameter that the text never uses.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)

        Dim shDTBL As New DataTable
        ' con is opened before Fill. A DataAdapter leaves an already-open connection open, so the
        ' Finally block is what closes it, including when the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill runs the SELECT again and loads its rows into shDTBL. Column headers come from
            ' the outer select's aliases, or from the first SELECT in a union.
            adp.Fill(shDTBL)
        Finally
            con.Close()
        End Try
        ' Binding replaces the grid's previous columns and rows with those of this report.
        DG.DataSource = shDTBL
        ' Clears the selection that the grid puts on its first row after binding.
        DG.Rows(0).Selected = False
        ' This handler computes none of these totals, so they are blanked to keep figures from an
        ' earlier report from appearing next to this grid.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()

        T_Total_Revenue.Clear()
    End Sub



End Class
