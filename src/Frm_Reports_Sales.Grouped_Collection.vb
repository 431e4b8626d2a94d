' Builds a sales summary for the report grid and shows it in DG. Button14_Click builds one of four
' SQL query shapes from the radio buttons: services only, gold by collection, gems by collection,
' or gold and gems together with services optionally added. Each shape adds up sales lines from
' Order_Details and subtracts matching lines from Order_Return_Details, both limited to the chosen
' dates and, optionally, to one warehouse. Gold weights use karat values read from Frm_Main. The
' text is built in sql and run through cmd, adp and con, which are declared outside this method;
' con must be closed when the click arrives, because Open fails on an open SqlConnection.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Clear_Fields()

        ' The radio buttons are tested in order and the first checked one wins. If none of
        ' RB_Services, RB_GOLD or RB_Gems is checked, the combined query in the Else branch is
        ' used.
        If RB_Services.Checked = True Then
            ' Each day bound is widened to the whole day, from 00:00:00 AM on the From date to
            ' 11:59:59 PM on the To date.
            sql = " select  'Service' as [Service],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
                '0' as [Equiv Weight]  
                from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            ' An empty warehouse box means no warehouse filter, so every warehouse is counted. The
            ' filter is appended before any GROUP BY because it belongs to the WHERE clause of the
            ' SELECT just built.
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            ' Return lines are tied to their sale by ord.OD_ID = od.ID and to the invoice by
            ' Invoice_number = O.I_ID. They are filtered on the return's own Entry_Date, so a
            ' return inside the range is counted even if its sale came earlier. Without an outer
            ' grouping, the sales row and the returns row come back as separate rows.
            sql += "  UNION ALL Select 'Service' as [Service],sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql += "  And od.warehouse=@Warehouse"
            End If
            sql += " Group by  Service  "


        ElseIf RB_GOLD.Checked Then
            ' The outer query sums the columns of the derived table Temp per Collection, folding
            ' the sales and return rows of each collection into one line.
            sql = "select Temp.Collection, sum(Temp.Total_QTY) as [Total QTY], sum (Temp.Total_Sales) as [Total Sales], sum(Temp.Equiv_Weight) as [Equiv Weight]
            from (
            "
            ' Pure-gold equivalent is Weight_Gold times the karat's value divided by
            ' Main_Gold_Fund_Type. If the 18K value were 18 and the fund type 24, then 12 g of 18K
            ' would give 12*18/24 = 9. Stock types other than the six listed count as 0. The
            ' values are pasted into the SQL as text, so they must read as SQL numbers, and a zero
            ' fund type makes SQL Server raise a divide-by-zero error.
            sql = sql & "select I.Collection,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then

                sql = sql & " and od.warehouse=@Warehouse"
            End If
            ' GROUP BY must follow the optional warehouse filter, since that filter extends this
            ' member's WHERE clause.
            sql = sql & " Group by I.Collection"
            ' The return rows negate quantity, sales and weight, so the outer SUM nets them against sales
            ' for the same Collection. Their columns have no aliases and take their names from the
            ' first SELECT, which is what the outer query references as Temp.Total_QTY and the
            ' others.
            sql = sql & " UNION ALL select  I.Collection,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            ' This closes Temp and groups it. For example, a collection with a sales row of Qty 10
            ' and price 500 and a return row of -2 and -100 shows 8 and 400.
            sql = sql & "  Group by I.Collection ) as Temp
            group by Temp.Collection "


        ElseIf RB_Gems.Checked Then
            ' This is the gems variant. It has only three columns, because stones carry no gold
            ' weight.
            sql = "select Temp.Collection, sum(Temp.Total_QTY) as [Total QTY], sum (Temp.Total_Sales) as [Total Sales]
            from (
            "
            ' Gems come from Stones_Inventory and keep only lines whose Inventory_Type is
            ' 'Stones', the same lines the gold query leaves out.
            sql = sql & "select I.Collection,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & " Group by I.Collection "

            sql = sql & " UNION ALL select  I.Collection,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To 
and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & "  Group by I.Collection ) as Temp
            group by Temp.Collection"
        Else
            ' The combined query has four union members inside Temp: gold sales, gold returns,
            ' stone sales and stone returns. Stones contribute '0' to the weight column. A
            ' Collection name found in both Inventory and Stones_Inventory ends up as one summed
            ' row.
            sql = "select Temp.Collection, sum(Temp.Total_QTY) as [Total QTY], sum (Temp.Total_Sales) as [Total Sales], sum(Temp.Equiv_Weight) as [Equiv Weight]
            from (
            "
            sql = sql & "select I.Collection,Sum(od.Qty) as [Total_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then

                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & " Group by I.Collection"
            sql = sql & " UNION ALL select  I.Collection,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & "  Group by I.Collection "


            ' The aliases written here have no effect. The column names of a UNION come from its
            ' first SELECT, which is what Temp exposes.
            sql = sql & " union all select I.Collection,Sum(od.Qty) as[Total QTY],Sum(od.Final_Price) as [Total Sales],'0'
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & " Group by I.Collection "
            ' Stone returns repeat the gems return query with a '0' weight column, so all four
            ' members of Temp have the same column count.
            sql += " UNION ALL select  I.Collection,Sum(ord.Qty)*(-1), 
Sum(ord.Final_Price)*(-1),'0'
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To 
and od.delete_Flag='0'    "
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.warehouse=@Warehouse"
            End If
            sql = sql & "  Group by I.Collection ) as Temp
            group by Temp.Collection"


            ' Unless all but services is chosen, the service rows are appended after the grouped
            ' outer query. They appear with 'Service' in the Collection column under the outer
            ' query's column headings. With no grouping, sales and returns stay as two separate
            ' rows.
            If RB_All_But_Services.Checked = False Then
                sql = sql & " Union all select  'Service' as [Service],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
                If CB_Warehouse.Text <> "" Then
                    sql += "  And od.warehouse=@Warehouse"
                End If
                sql += "  UNION ALL Select 'Service' as [Service],sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   
and OD.Inventory_Type= 'Service'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
                If CB_Warehouse.Text <> "" Then
                    sql += "  And od.warehouse=@Warehouse"
                End If
            End If
        End If

        ' A single command carries all three parameters whichever shape was built.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        ' Adding 23:59:59 lets the To day's entries pass BETWEEN. An entry stamped later within
        ' that last second, such as 23:59:59.5, still falls outside.
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Warehouse is added even when the box is empty and the SQL never references it. SQL
        ' Server accepts a parameter that the statement does not use.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' Setting the timeout after the adapter is created still applies, because adp uses this
        ' same cmd object as its SelectCommand. The value is 360 seconds.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable

        ' The connection is opened before the commands run. Because it is already open when Fill
        ' is called, Fill leaves it open, so the Finally block is what closes it, including when
        ' the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Binding selects the first row by default. This clears that selection, and it needs the
        ' grid to have a row at index 0.
        DG.Rows(0).Selected = False


        ' The total boxes are emptied after each run, so they never show figures left over from an
        ' earlier report.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub
End Class
