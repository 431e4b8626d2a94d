' Builds and runs a per-client sales report for a date range, optionally narrowed to one
' warehouse, and shows it in the DG grid. The Button6 handler picks one SQL shape from the checked
' radio button: services, gold, gems, or a combined default. In every shape, each sales subquery
' is followed by a returns subquery whose quantity, price and weight are negated. All pieces are
' stacked with UNION ALL inside a derived table Temp, and the outer query sums them per name,
' mobile and warehouse, so each row shows net figures after returns. The statement is held in the
' form's shared sql field and run through the shared cmd, adp and con objects.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds sql on each click, and every branch starts with sql = before appending, so no text
    ''' from the previous run survives. Worked example: a client with sales of quantity 5 at price
    ''' 500 and a return of quantity 2 at price 200 gives rows (5, 500) and (-2, -200) in Temp,
    ''' which the outer query sums to 3 and 300.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Clear_Fields()
        ' Holds the report rows. A new table is made on each click, so columns from an earlier
        ' branch, whose count may differ, do not carry over.
        Dim Dt2 As DataTable
        ' Services mode takes only order lines whose Inventory_Type is 'SERVICE', with no
        ' inventory join, so lines are kept whatever their Stock_ID. The weight column is the
        ' constant '0' in every piece and in the outer select.
        If RB_Services.Checked Then
            sql = "Select Temp.Name,Temp.Mobile,sum(Temp.Total_QTY) as [Total QTY],Sum(Temp.Total_Price) as [Total Price], '0' as [Total_Equiv_Weight], temp.warehouse
                    From (
                    "
            ' Sales side: each order detail is matched to its order header by O_ID and by its
            ' entry date equalling the order date, then to the client through C_ID. Only lines
            ' with delete_Flag '0' and an entry date inside @From..@To count.
            sql &= "select  C.Name,C.Mobile,Sum(od.Qty) as [Total_Qty],Sum(od.Final_Price) as [Total_Price],
'0' as [Total_Equiv_Weight],c.warehouse    
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
            ' The warehouse filter is added to each subquery separately, after its WHERE
            ' conditions and before its GROUP BY. An empty combo text keeps clients of every
            ' warehouse.
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            ' Each piece is grouped by name, mobile and warehouse, so it yields at most one row
            ' per client, which the outer query then joins with that client's returns row.
            sql &= " Group by  C.Name ,C.Mobile,c.warehouse  "
            ' Returns side: each return detail is linked to the order line it returns through
            ' OD_ID, and to its return header by return_number; that header's Invoice_number must
            ' equal the order's I_ID. The date test is on the return header's Entry_Date, so a
            ' return inside the range is subtracted even when the sale was dated before @From.
            ' These columns match the first SELECT of the union by position.
            sql &= " " & " UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            '0',c.warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            ' Closes the derived table and sums sales with negated returns per client. Two clients
            ' sharing a name, mobile and warehouse fall into one row.
            sql &= " Group by  C.Name ,C.Mobile,c.warehouse ) as Temp

                Group by Temp.Name,Temp.Mobile,temp.warehouse"

        ElseIf RB_GOLD.Checked Then
            ' Gold mode takes every line whose Inventory_Type is not 'Stones' and whose Stock_ID
            ' matches an Inventory row that has a matching supplier. Here the weight column is
            ' summed like quantity and price.
            sql = "Select Temp.Name,Temp.Mobile,sum(Temp.Total_QTY) as [Total QTY],Sum(Temp.Total_Price) as [Total Price],Sum(Temp.Total_Equiv_Weight) as [Total Equiv Weight], temp.warehouse
                    From (
                    "
            ' Equivalent weight is Weight_Gold times the karat's value from Frm_Main divided by
            ' Main_Gold_Fund_Type, both written into the SQL text. With a karat value of 18 and a
            ' fund value of 24, 12 g gives 12*18/24 = 9. Any Stock_Type other than the six listed
            ' adds 0. A zero Main_Gold_Fund_Type makes SQL Server raise a divide-by-zero error
            ' once a row has one of these karats.
            sql &= "Select  C.Name,C.Mobile,Sum(od.Qty) As [Total_QTY],Sum(od.Final_Price) As [Total_Price],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Total_Equiv_Weight]  
,c.warehouse
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by C.Name,C.Mobile,c.warehouse  "
            ' The returns weight applies the same CASE to the original line's Stock_Type and
            ' Weight_Gold, then multiplies by -1. With identical karat branches on both sides, a
            ' line returned in full nets to zero weight.
            sql &= " " & " UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            ,c.warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
              and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
            If Not CB_Warehouse.Text = "" Then
                sql &= " And c.warehouse =@Warehouse"
            End If
            sql &= " Group by  C.Name,C.Mobile,c.warehouse ) as Temp

                Group by Temp.Name,Temp.Mobile,temp.warehouse"
        ElseIf RB_Gems.Checked Then
            ' Gems mode takes only 'Stones' lines joined to Stones_Inventory. This shape has five
            ' columns and no weight column, so the grid shows one column fewer than in the other
            ' modes.
            sql = "Select Temp.Name,Temp.Mobile,sum(Temp.Total_QTY) as [Total QTY],Sum(Temp.Total_Price) as [Total Price], temp.warehouse
                    From (
                                      "
            sql &= " " & "select C.Name,C.Mobile,Sum(od.Qty) as [Total_QTY],Sum(od.Final_Price) as [Total_Price],c.warehouse
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by C.Name ,C.Mobile,c.warehouse "
            ' This returns piece names its columns, but in a UNION ALL only the first SELECT's
            ' aliases take effect.
            sql &= " " & " UNION ALL Select C.Name,C.Mobile,(sum(ord.Qty)*(-1))  as [Total_QTY] , Sum(ord.Final_Price)*(-1) as [Total_Price],c.warehouse
           
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type = 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by  C.Name,C.Mobile,c.warehouse ) as Temp

                Group by Temp.Name,Temp.Mobile,temp.warehouse"
        Else
            ' The default branch runs when none of the three earlier buttons is checked. It takes
            ' non-stone inventory lines, then stone lines, then services unless
            ' RB_All_But_Services is checked, each followed by its returns piece, all inside one
            ' Temp.
            sql = "Select Temp.Name,Temp.Mobile,sum(Temp.Total_QTY) as [Total QTY],Sum(Temp.Total_Price) as [Total Price],sum(Temp.Total_Equiv_Weight) as [Total_Equiv_Weight], temp.warehouse
                    From (
                    "
            sql &= "select  C.Name,C.Mobile,Sum(od.Qty) as [Total_Qty],Sum(od.Final_Price) as [Total_Price],
            Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Total_Equiv_Weight]  
           ,c.warehouse
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by  C.Name  ,C.Mobile,c.warehouse"
            sql &= " " & " UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            ,c.warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by C.Name,C.Mobile,c.warehouse  "

            ' Stone lines get the same karat CASE as gold lines, so a stone row whose Stock_Type
            ' is one of the six karats adds weight, and any other type adds 0. The [Total], [Total
            ' Sales] and [Equiv Weight] aliases are ignored because the first SELECT fixes the
            ' column names.
            sql &= " Union ALl select  C.Name,C.Mobile,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
            Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) as [Equiv Weight]  
            ,c.warehouse
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by C.Name,C.Mobile,c.warehouse "
            sql &= " " & " UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1)   
            ,c.warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
            If Not CB_Warehouse.Text = "" Then
                sql &= " " & " And c.warehouse=@Warehouse"
            End If
            sql &= " Group by  C.Name  ,C.Mobile,c.warehouse"
            ' Services are left out only when RB_All_But_Services is checked. Their pieces put '0'
            ' in the weight position to keep six columns, matching the other pieces of this union.
            If Not RB_All_But_Services.Checked Then
                sql &= " Union ALl select  C.Name,C.Mobile,Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Equiv Weight],c.warehouse
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  "
                If Not CB_Warehouse.Text = "" Then
                    sql &= " " & " And c.warehouse=@Warehouse"
                End If
                sql &= " Group by  C.Name,C.mobile,c.warehouse "
                sql &= " " & " UNION ALL Select  C.Name,C.Mobile,(sum(ord.Qty)*(-1)), Sum(ord.Final_Price)*(-1),
            '0',c.warehouse   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  

   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
                If Not CB_Warehouse.Text = "" Then
                    sql &= " " & " And c.warehouse=@Warehouse"
                End If
                sql &= " Group by  C.Name,C.Mobile,c.warehouse 
"
            End If

            ' Every path through the default branch ends here, so the derived table is closed
            ' whether or not the two service pieces were added.
            sql &= "    ) as Temp

                Group by Temp.Name,Temp.Mobile,temp.warehouse"
        End If

        ' Parameters are bound by name, so one value each for @From, @To and @Warehouse serves
        ' every subquery that mentions it.
        cmd = New SqlCommand(sql, con)
        ' Dates go as dates with times added so BETWEEN covers both picked days in full.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Added on every run, but read only where the warehouse clause was appended. With an empty
        ' combo text it goes unused.
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is in seconds, 360 against SqlCommand's default of 30.
        cmd.CommandTimeout = 360

        cmd.CommandTimeout = 360
        Dt2 = New DataTable
        ' The connection is opened just before the Try, so once open it is closed by the Finally
        ' even when the query or the fill throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill creates the table's columns from the result set, so the grid headers are the
            ' aliases of the outer SELECT.
            adp.Fill(Dt2)
        Finally
            con.Close()
        End Try
        ' Binding replaces any earlier report shown in the grid.
        DG.DataSource = Dt2
        ' Removes the highlight the grid puts on its first row after binding.
        DG.Rows(0).Selected = False
        ' The total boxes are emptied rather than filled, so totals from an earlier report are not
        ' left beside this one.
        T_Total_Revenue.Clear()
        T_Total_Sales.Clear()
        T_Total_Gold.Clear()
        T_Total_Costs.Clear()
        T_TOTAL_SALES_AFTER_RETURNS.Clear()
        T_Total_Revenue.Clear()
    End Sub
End Class
