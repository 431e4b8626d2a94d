' Builds and runs a sales summary for the chosen date range and shows it in grid DG. The checked
' radio button picks one SQL text: services grouped by inventory type; gold-order, diamond-order
' or gem lines grouped by category; or everything combined. Each sales SELECT is followed by a
' UNION ALL SELECT over return lines whose quantity, price and, where present, equivalent weight
' are multiplied by -1, so sales and returns appear as separate positive and negative rows. An
' optional warehouse filter goes into the WHERE of each block before its GROUP BY, the dates and
' warehouse are passed as parameters, and the filled table becomes the grid's data source.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each click and tests RB_Services, RB_GOLD, RB_Diamonds and RB_Gems in that order;
    ''' only when none of them is checked does it build the combined report, where
    ''' RB_All_But_Services decides whether service rows are added. sql, cmd, adp and con are
    ''' declared outside this method, so each click overwrites the previous query and command.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Clear_Fields()
        Dim dt_Sales As DataTable

        If RB_Services.Checked = True Then
            ' Service lines have no inventory or weight, so these rows carry only type, quantity
            ' and price, with '0' in the weight column. Order lines join their order on both O_ID
            ' and the entry date matching the order date, and must also join to Clients, so a line
            ' whose order has no client row drops out.
            sql = " select  Od.Inventory_Type,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
'0' as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            ' The filter must be appended here, after the WHERE conditions and before GROUP BY,
            ' because an AND placed after GROUP BY is not valid SQL. Every block below repeats
            ' this check for its own WHERE.
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by   Od.Inventory_Type  "

            ' Return lines reach their sale through ord.OD_ID = od.ID and their invoice through
            ' orr.Invoice_number = O.I_ID, and the date range is tested on the return's entry
            ' date, not the sale's. For example, 5 units sold and 2 returned within the range give
            ' two rows, 5 and -2, which the reader must add to get 3.
            sql &= "  UNION ALL Select Od.Inventory_Type,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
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

            ' Grouping by type alone gives one return row, kept separate from the sales row above
            ' it.
            sql &= " Group by   Od.Inventory_Type "

        ElseIf RB_GOLD.Checked = True Then

            ' Equivalent weight is Weight_Gold times the karat's value, divided by
            ' Main_Gold_Fund_Type. For example, a weight of 10 with a karat value of 3 and a
            ' divisor of 4 gives 7.5. A Stock_Type outside the six listed karats adds '0'. These
            ' values are written into the SQL text, so they must render as numeric literals, and a
            ' divisor of zero fails the whole query.
            sql = "select I.Category,Sum(od.Qty) as [Total_Sold_QTY],
(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID) as [Remaining_Stock_QTY],
            Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
and (Od.Inventory_Type = 'Purchase Order' or od.Inventory_Type = 'Gold PO')

and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            ' OD.CT_ID has to be grouped because the Remaining_Stock_QTY subquery refers to it. As
            ' a result, a category whose lines carry two different CT_ID values shows as two rows.
            sql &= " Group by I.Category,OD.CT_ID"


            ' Column names come from the first SELECT, so the aliases written here are ignored.
            ' Remaining stock is not negated. The returned weight is taken from the original order
            ' line's Weight_Gold and Stock_Type, not from the return line.
            sql &= " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where Inventory.delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
and (Od.Inventory_Type = 'Purchase Order' or od.Inventory_Type = 'Gold PO')
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "


            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= "  Group by I.Category,od.CT_ID 
        "
        ElseIf RB_Diamonds.Checked = True Then

            ' Same layout and weight formula as the gold branch, limited to lines of type 'Diamond
            ' PO'. The karat cases still apply to these lines' Weight_Gold.
            sql = "select I.Category, Sum(od.Qty) as[Total_Sold_QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining_Stock_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
and (Od.Inventory_Type = 'Diamond PO')
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= " Group by I.Category,od.CT_ID"


            ' Returned diamond lines, negated the same way as in the gold branch, with the same
            ' five columns so the UNION lines up.
            sql &= " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and (Od.Inventory_Type = 'Diamond PO')
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= "  Group by I.Category,od.CT_ID 
        "


        ElseIf RB_Gems.Checked = True Then

            ' Gems are read from Stones_Inventory and return only three columns, so the grid has
            ' no stock or weight columns for this choice. Grouping is by category alone, giving
            ' one sales row and one return row per category.
            sql = "select I.Category,Sum(od.Qty) as[Total_QTY],Sum(od.Final_Price) as [Total_Sales]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "


            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= " Group by I.Category "

            sql &= " UNION ALL select  I.Category,Sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number  and Od.Inventory_Type='Stones'
and C.ID=O.C_ID and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To 
and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= "  Group by I.Category 
         "

        Else
            ' The combined report joins four blocks, or six with services, by UNION ALL. All of
            ' them have five columns so their positions line up. Non-stone lines come from
            ' Inventory with the karat weight, and stone lines follow with '0' as their weight.
            sql = "select I.Category,Sum(od.Qty) as[Total_QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining_Stock_QTY],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight] 
from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and Od.Inventory_Type <> 'Stones'
and Od.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0' "
            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If


            sql &= " Group by I.Category,od.CT_ID "


            sql &= " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], Sum(ord.Final_Price)*(-1),Sum (case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) 
from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S 
where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID 
and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID   and Od.Inventory_Type <>'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'    "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= "  Group by I.Category,od.CT_ID "

            ' Stone rows put '0' in the weight column. Their remaining-stock subquery still reads
            ' the inventory table by CT_ID, not Stones_Inventory.
            sql &= " union all select I.Category,Sum(od.Qty) as[Total QTY],(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY],Sum(od.Final_Price) as [Total Sales],'0'
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S 
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and Od.Inventory_Type='Stones'
        and O.O_ID = OD.O_ID  and Od.Entry_Date between @Date_From and @Date_To 
            and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then
                sql &= " and od.warehouse=@Warehouse"
            End If

            sql &= " Group by I.Category,od.CT_ID "


            sql &= " UNION ALL select  I.Category,Sum(ord.Qty)*(-1),(Select Sum(Qty) from inventory where delete_Flag='0' and CT_ID=OD.CT_ID)  as[Remaining Stock QTY], 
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

            sql &= "  Group by I.Category,od.CT_ID 
          "

            ' Service rows are added only when RB_All_But_Services is not checked.
            If RB_All_But_Services.Checked = False Then

                ' The extra '0' after the quantity fills the remaining-stock position, keeping
                ' these service rows at five columns like the blocks above. Without it, UNION ALL
                ' fails because the column counts differ.
                sql &= " Union all select  Od.Inventory_Type, Sum(od.Qty) as [Total],'0',Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where    C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
                If CB_Warehouse.Text <> "" Then
                    sql &= "  And od.warehouse=@Warehouse"
                End If

                sql &= " Group by   Od.Inventory_Type  "

                sql &= "  UNION ALL Select Od.Inventory_Type,sum(ord.Qty)*(-1),'0', Sum(ord.Final_Price)*(-1),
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

                sql &= " Group by   Od.Inventory_Type "
            End If

        End If
        ' Every branch assigns sql, so the command always gets a complete text.
        cmd = New SqlCommand(sql, con)
        ' BETWEEN is inclusive, so these bounds span from the start of the From day to the end of
        ' the To day. The dates are sent as dates, not as text.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Added on every run, even when the box is empty and the text never refers to @Warehouse.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' The limit is in seconds, six minutes here. It applies to the calls below because it is
        ' set before them.
        cmd.CommandTimeout = 360
        dt_Sales = New DataTable()

        con.Open()
        ' Finally closes the connection even when the query throws. The exception then leaves the
        ' handler before the grid is touched.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Sales)
        Finally
            con.Close()
        End Try
        ' The grid's columns follow the first SELECT's aliases, so they change with the chosen
        ' branch: four for services, three for gems and five otherwise.
        DG.DataSource = dt_Sales
        DG.Rows(0).Selected = False
        ' The total boxes are emptied after each run; nothing in this handler fills them.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()

    End Sub

End Class
