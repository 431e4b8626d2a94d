' Builds and runs a per-supplier sales report for a chosen date range, optionally limited to one
' warehouse, and binds the result to the DG grid. One click handler picks one of three SQL shapes
' from the radio buttons: gold items only, stones only, or both together. In every shape, sales
' rows from Order_Details are joined with UNION ALL to return rows from Order_Return_Details whose
' figures are negated, so summing them nets returns out of sales. The query text is built in the
' sql variable and run through cmd, adp and con, which this method uses but does not declare. The
' summary text boxes are cleared afterwards.
Imports System.Data.SqlClient
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Clear_Fields()

        ' Gold branch wraps a two-part union in a derived table Temp and sums it again by
        ' supplier, giving one row per supplier. The outer select keeps only sales and cost, so
        ' the quantity and Equiv Weight columns computed inside never reach the grid. For example,
        ' a supplier with 5000 in sales and an 800 return in range nets to 4200.
        If RB_GOLD.Checked = True Then
            sql = "Select Temp.Name, Sum(Temp.Total_Sales) as [Total Sales], Sum(Temp.Total_Cost) as [Total Cost]
                                From ("

            ' Cost counts cost_price once per unit for 'Piece' items and as a line total
            ' otherwise. Equiv Weight is Weight_Gold times the Frm_Main value for that karat,
            ' divided by Main_Gold_Fund_Type. With weight 8, value 3 and divisor 4 it gives 6.
            ' Those values are pasted into the SQL as text, so a zero divisor only fails at query
            ' time, on a matching row.
            sql &= "Select  S.Name,Sum(od.Qty) As [Total],Sum(od.Final_Price) As [Total_Sales], Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Total_Cost],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")  when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            ' Each SELECT in the union has its own WHERE, so the warehouse filter must be appended
            ' after every block, not once at the end.
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "

            ' Return rows reach the supplier through ord.OD_ID to the original sale line and its
            ' inventory item. They are filtered by the return date, not the sale date, so a return
            ' in range still subtracts even when its sale fell outside the range. Columns line up
            ' by position with the first SELECT, so this order must match it.
            sql &= "  UNION ALL Select  S.Name,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1), sum(ord.total_Cost)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")   when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            ' Closes the derived table and collapses the sales row and return row of each supplier
            ' into one.
            sql &= " Group by  S.Name ) as Temp Group by Temp.Name "

        ElseIf RB_Gems.Checked = True Then
            ' Stones branch has no outer grouping, so a supplier with both sales and returns shows
            ' two rows, one of them negative. Cost here is a plain sum of cost_price, with no
            ' per-piece multiplication and no weight column.
            sql = "select  S.Name,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales], sum(od.cost_price) as [Total Cost]
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "
            sql &= "  UNION ALL Select  S.Name,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1), sum(ord.total_Cost)*(-1)
           
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'
 and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If
            sql &= " Group by  S.Name  "
        Else
            ' Combined branch unions four blocks: gold sales, gold returns, stone sales and stone
            ' returns. It has five columns, with Equiv Weight before Total Cost, the reverse of
            ' the gold inner order. With no outer grouping, a supplier can appear in up to four
            ' rows.
            sql = "select  S.Name,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight] ,
 Sum(case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Total Cost]
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "
            sql &= "  UNION ALL Select  S.Name,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   ,
             sum( ord.total_Cost)*(-1)
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "
            ' Stone sales also run the karat CASE over Stock_Type, so a stone line whose
            ' Stock_Type is one of the karat codes adds weight. Any other line falls to the Else
            ' branch and adds 0.
            sql &= " Union ALl select  S.Name,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  ,
   sum(od.cost_price) 
from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @Date_From and @Date_To
            and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "
            ' Stone returns are negated like gold returns and matched to stone sale lines through
            ' Inventory_Type = 'Stones'.
            sql &= "  UNION ALL Select  S.Name,sum(ord.Qty)*(-1), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   ,
             sum(ord.total_Cost)*(-1) 
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
             and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
        and Orr.Entry_Date between @Date_From and @Date_To and od.delete_Flag='0'  "
            If CB_Warehouse.Text <> "" Then
                sql &= "  And od.warehouse=@Warehouse"
            End If

            sql &= " Group by  S.Name  "
        End If


        ' The same command text and parameters serve all three branches, since each uses
        ' @Date_From and @Date_To and only sometimes @Warehouse.
        cmd = New SqlCommand(sql, con)
        ' The dates are sent as dates with a time added, so BETWEEN covers the whole of the last
        ' day.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Added even when the box is empty. In that case the SQL has no @Warehouse reference and
        ' the value is simply not used.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is 360 seconds, which gives multi-year ranges over the joined tables room to
        ' finish.
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim dt2 As New DataTable
        ' The connection is opened explicitly, so the Finally block below is what closes it, even
        ' when executing or filling throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
        Finally
            con.Close()
        End Try
        ' Grid column headers come from the aliases of the first SELECT in the union. In the gold
        ' branch they come from the outer select.
        DG.DataSource = dt2
        ' Clears the selection that the grid gives its first row by default. It indexes row 0
        ' directly, so a result with no rows raises an exception here.
        DG.Rows(0).Selected = False
        ' The total boxes are emptied after each run, so figures from an earlier report do not sit
        ' beside a new grid.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()
    End Sub

End Class
