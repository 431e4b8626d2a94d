' Builds and runs a per-country sales report when Button5 is clicked. The radio buttons choose one
' of four SQL texts: services, gold, gems, or all three. Each text groups an inner UNION ALL by
' client country, where sales lines add quantity, price and gold weight and return lines subtract
' them. Dates and warehouse go in as parameters, but the gold ratios from Frm_Main are written
' into the SQL as text. The result is bound to DG. The handler uses sql, cmd, adp and con, which
' are declared outside this method, and con must be closed when it starts, or Open fails.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Nets sales against returns per country for the date range and warehouse on the form, then
    ''' shows the rows in DG. RB_Services wins over RB_GOLD, which wins over RB_Gems, and the Else
    ''' branch runs when none of the three is checked.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Clear_Fields()
        If RB_Services.Checked = True Then
            ' Sales half for services. Order_Details lines of type 'SERVICE' are joined to their
            ' order and client, kept only when not flagged deleted and dated in range. The weight
            ' column is the text '0', so services never add weight.
            sql = "select  temp.Country,Sum(temp.total) as [Total],Sum(temp.Total_Sales) as [Total Sales],  '0'  as 
[Equiv_Weight] from(
select  C.Country,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
'0' as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            ' An empty CB_Warehouse means every warehouse; otherwise only lines whose od.warehouse
            ' equals the typed text are counted. Each inner part repeats this test, so sales and
            ' returns are always filtered alike.
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            ' Returns half. Each return detail is tied to its sale line through OD_ID, and to its
            ' invoice through Invoice_number and return_number. It is filtered on the return's own
            ' Entry_Date, so a return in range reduces the total even when the sale came earlier.
            ' Quantity and price are negated.
            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            ' Each inner part yields at most one row per country. The outer GROUP BY adds them, so
            ' sales of 5 units for 1000 and one return of 1 unit for 200 give Total 4 and Total
            ' Sales 800.
            sql &= " Group by  C.Country )as Temp Group by Temp.Country "

        ElseIf RB_GOLD.Checked = True Then

            ' Gold and other non-stone lines are joined to Inventory and Suppliers, so a line
            ' without a matching stock row is dropped. Equiv_Weight is Weight_Gold times the
            ' karat's value over Main_Gold_Fund_Type. With an 18K value of 3 and a fund value of
            ' 4, a 10 g 18K line adds 7.5. Stock types not listed add 0.
            sql = "select  temp.Country,Sum(temp.total) as [Total],Sum(temp.Total_Sales) as [Total Sales], Sum(temp.[Equiv_Weight]) as 
[Equiv_Weight] from(
Select  C.Country,Sum(od.Qty) As [Total],Sum(od.Final_Price) As [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country  "

            ' Returned gold uses the same conversion on the original sale line's Stock_Type and
            ' Weight_Gold, then is negated. Returns therefore cut the weight by the same ratio
            ' they were sold at.
            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country )as Temp Group by Temp.Country "


        ElseIf RB_Gems.Checked = True Then


            ' Stones are joined to Stones_Inventory instead of Inventory, and no weight column is
            ' produced. The grid then shows only Country, Total and Total Sales for this choice.
            sql = "
select  temp.Country,Sum(temp.Total) as [Total],Sum(temp.Total_Sales) as [Total Sales] from(
select  C.Country,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            ' Stone returns follow the same links as the other return parts, with the sale line's
            ' Inventory_Type limited to 'Stones'.
            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1)
           
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by C.Country  )as Temp Group by Temp.Country"

        Else

            ' With no type chosen, six parts are combined: gold sales and returns, stone sales and
            ' returns, and service sales and returns. The outer query sums them per country.
            sql = "select  temp.Country,Sum(temp.total) as [Total],Sum(temp.Total_Sales) as [Total Sales], Sum(temp.[Equiv_Weight]) as 
[Equiv_Weight] from(
select  C.Country,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total_Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv_Weight]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country  "

            ' A UNION takes its column names from its first SELECT, so these aliases do not rename
            ' anything. The CASE is also run on stone lines, so any stone line with a listed
            ' Stock_Type and a Weight_Gold adds weight like gold.
            sql &= " Union ALl select  C.Country,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            ' The text '0' here is joined by UNION ALL to the numeric CASE columns above. SQL
            ' Server converts it to a number, so the outer Sum of Equiv_Weight still works.
            sql &= " Union ALl select  C.Country,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  C.Country "

            sql &= "  UNION ALL Select  C.Country,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "

            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            ' Every part closes with its own GROUP BY, and only this last piece closes the derived
            ' table and groups it by country.
            sql &= " Group by  C.Country )as Temp Group by Temp.Country "

        End If


        ' The SQL text is final here. Only @Date_From, @Date_To and @Warehouse are bound below,
        ' and everything else is already in the text.
        cmd = New SqlCommand(sql, con)
        ' The dates are sent as dates, not as text. The range runs from the start of the first day
        ' to 11:59:59 PM on the last, inclusive.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Warehouse is always added, even when the text has no warehouse test, so both forms of
        ' the query bind the same parameters.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' The adapter's SelectCommand is this same cmd object, so the 360-second timeout also
        ' covers the Fill below.
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim dtc As New DataTable
        ' Open is outside the Try, so if it fails there is nothing to close. Once it is open, the
        ' Finally closes it even if the query throws.
        con.Open()
        Try
            ' ExecuteNonQuery runs the whole query and discards its rows, and then Fill runs it
            ' again. Fill leaves the connection open because it was already open.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtc)
        Finally
            con.Close()
        End Try
        ' The table's columns depend on the branch taken: four for services, gold and all, and
        ' three for gems.
        DG.DataSource = dtc
        DG.Rows(0).Selected = False
        ' The summary boxes are only emptied here and not refilled, so after this report they stay
        ' blank.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()


    End Sub

End Class
