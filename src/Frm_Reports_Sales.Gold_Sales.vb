' Builds, runs and totals the gold sales report. One click handler writes a two-branch UNION ALL
' query: sale lines for purchase-order and gold-PO stock, and return lines with their numbers
' negated. Each branch is narrowed by whichever filter boxes are filled, and the result is bound
' to DG. The handler then walks the grid to highlight return rows and fill the total boxes. Every
' filter value passes through SqlText before it is spliced into the SQL text, and the query runs
' on con, cmd and adp rather than on local objects.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler rebuilds the whole report on each click. The total boxes are reset before
    ''' summing, so a second run replaces the earlier figures instead of adding to them.
    ''' </summary>
    Private Sub B_Gold_Sales_Click(sender As Object, e As EventArgs) Handles B_Gold_Sales.Click
        ' Receiver is set before any query work, so it holds this report's label even if the query
        ' later throws.
        Receiver = "Gold Sales"
        ' Every column here fixes the grid's column names, because UNION ALL takes its names from
        ' the first select. That is why the grid looks up "Weight 18K" and "Total_Labor", not the
        ' return branch's aliases. Both branches must keep the same column count and order.
        sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category," & vbCrLf &
            "        od.Qty, od.Final_Price," & vbCrLf &
            "           case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ," & vbCrLf &
            "        od.Final_Price - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Revenue]," & vbCrLf &
            "           case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K] " & vbCrLf &
            "           ,Od.Gold_Ounce,(I.G_Labor_Cost_Fixed +  I.G_Labor_Cost_Price * i. G_Weight_Gold) as [Total_Labor]" & vbCrLf &
             "                  "
        ' The image column must be added to both branches or neither, or the UNION ALL column
        ' counts differ.
        If CB_With_Images.Checked = True Then
            sql += "  " & vbCrLf &
            "        ,I.Image_DB "

        End If
        ' Order lines are joined to their header by O_ID and also by the line's entry date
        ' matching the order date. Lines with delete_Flag other than '0' are dropped. The date
        ' bounds are built from the pickers' displayed text, so SQL Server must be able to read
        ' that text as a date.
        sql += " " & vbCrLf &
            "             from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID " & vbCrLf &
            "        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )" & vbCrLf &
            "        and Od.Entry_Date between '" & SqlText(DTP_From.Text) & " 00:00:00 AM' and '" & SqlText(DTP_TO.Text) & " 11:59:59 PM'  " & vbCrLf &
            "        and od.delete_Flag='0'  "

        ' Each filter below applies only when its box is non-empty, and all applied filters are
        ' joined with AND. Empty boxes therefore widen the report rather than match empty values.
        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = '" & SqlText(T_Barcode_Filter.Text) & "' "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type='" & SqlText(CB_Stock_Type.Text) & "' "
        End If
        If T_Invoice_Number.Text <> "" Then
            sql += " and o.I_ID = '" & SqlText(T_Invoice_Number.Text) & "' "
        End If
        If T_Model.Text <> "" Then
            ' LIKE with surrounding percent signs matches the text anywhere in Model. Any % or _
            ' the user types still acts as a wildcard.
            sql += " and I.Model like '%" & SqlText(T_Model.Text) & "%' "
        End If
        If CB_Group.Text <> "" Then
            sql += " and I.Item_Group= '" & SqlText(CB_Group.Text) & "' "
        End If
        If T_REMARKS.Text <> "" Then
            sql += " and o.Remarks like  '%" & SqlText(T_REMARKS.Text) & "%' "
        End If
        ' The category and supplier filters compare IDs, so a combo showing text while CT_ID or
        ' S_ID is stale would filter on the stale ID.
        If CB_S_Category.Text <> "" Then
            ' Filters on CT_ID and S_ID, set elsewhere; the combo text only decides whether the
            ' filter is applied.
            sql += " and od.CT_ID='" & SqlText(CT_ID) & "' "
        End If
        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID='" & SqlText(S_ID) & "' "
        End If
        If CB_Collection.Text <> "" Then
            sql += " And I.Collection='" & SqlText(CB_Collection.Text) & "' "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%" & SqlText(T_Description_Filter.Text) & "%' "
        End If
        If CB_Warehouse.Text <> "" Then
            sql += " and od.Warehouse='" & SqlText(CB_Warehouse.Text) & "' "
        End If

        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 ='" & SqlText(CB_Other1.Text) & "' "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 ='" & SqlText(CB_Other2.Text) & "' "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%" & SqlText(T_Other3.Text) & "%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%" & SqlText(T_Other4.Text) & "%' "
        End If
        'Union ALL
        sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category," & vbCrLf &
                    "             ord.qty*(-1),ord.Final_Price*(-1)," & vbCrLf &
                    "               ord.total_Cost*(-1)," & vbCrLf &
                    "                (ord.Final_Price - ord.total_Cost)*(-1)," & vbCrLf &
                    "                (case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18K] " & vbCrLf &
                    "                ,Od.Gold_Ounce,(I.G_Labor_Cost_Fixed +  I.G_Labor_Cost_Price * i. G_Weight_Gold) as [Total Labor]" & vbCrLf &
                         "             "
        If CB_With_Images.Checked = True Then
            sql += "  " & vbCrLf &
             "        ,I.Image_DB "

        End If
        sql += "   " & vbCrLf &
             "               from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I" & vbCrLf &
             "                    where  I.ID= od.Stock_ID and ord.OD_ID=od.ID       and ord.Entry_Date=orr.Entry_Date " & vbCrLf &
             "               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID " & vbCrLf &
             "               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )" & vbCrLf &
             "               and Orr.Entry_Date between '" & SqlText(DTP_From.Text) & " 00:00:00 AM' and '" & SqlText(DTP_TO.Text) & " 11:59:59 PM'" & vbCrLf &
             "               and od.delete_Flag='0'  "
        ' The return branch repeats the sale filters in a different order, which is harmless under
        ' AND. A filter added to one branch must be added to the other, or sales and returns will
        ' cover different rows.
        If T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = '" & SqlText(T_Barcode_Filter.Text) & "' "
        End If
        If CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type='" & SqlText(CB_Stock_Type.Text) & "' "
        End If
        If CB_Group.Text <> "" Then
            sql += " and I.Item_Group= '" & SqlText(CB_Group.Text) & "' "
        End If
        If CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID='" & SqlText(CT_ID) & "' "
        End If
        If T_Invoice_Number.Text <> "" Then
            ' In this branch the invoice filter matches the return number instead of the sale
            ' invoice.
            sql += " and ord.Return_Number = '" & SqlText(T_Invoice_Number.Text) & "' "
        End If
        If CB_Collection.Text <> "" Then
            sql += " And I.Collection='" & SqlText(CB_Collection.Text) & "' "
        End If

        If T_Model.Text <> "" Then
            sql += " and I.Model like '%" & SqlText(T_Model.Text) & "%' "
        End If
        ' Remarks are matched on the original sale order O, not on the return header.
        If T_REMARKS.Text <> "" Then
            sql += " and o.Remarks like  '%" & SqlText(T_REMARKS.Text) & "%' "
        End If

        If CB_Supplier.Text <> "" Then
            sql += " and od.S_ID='" & SqlText(S_ID) & "' "
        End If
        If T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%" & SqlText(T_Description_Filter.Text) & "%' "
        End If

        If CB_Warehouse.Text <> "" Then
            ' Returns filter on the warehouse stored on the return line.
            sql += " and ord.Warehouse='" & SqlText(CB_Warehouse.Text) & "' "
        End If
        If CB_Other1.Text <> "" Then
            sql += " And I.Other1 ='" & SqlText(CB_Other1.Text) & "' "
        End If
        If CB_Other2.Text <> "" Then
            sql += " And I.Other2 ='" & SqlText(CB_Other2.Text) & "' "
        End If
        If T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%" & SqlText(T_Other3.Text) & "%' "
        End If
        If T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%" & SqlText(T_Other4.Text) & "%' "
        End If
        ' Report_SQL keeps the exact text that was run, including every spliced filter value.
        Report_SQL = sql
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        ' Allows up to six minutes for large date ranges.
        cmd.CommandTimeout = 360
        cmd.CommandTimeout = 360
        Dim DT As New DataTable


        ' The Finally block closes the shared connection even when the query throws. The exception
        ' still leaves the handler, and DG keeps its old data.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try

        ' The grid's column names come from the first branch's aliases, which is why the lookups
        ' below use "Weight 18K" and "Total_Labor".
        DG.DataSource = DT

        ' N2 shows two decimals with group separators. A renamed alias in the first select makes
        ' this lookup throw.
        DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
        DG.Columns("Final_Price").DefaultCellStyle.Format = "N2"
        DG.Columns("Cost").DefaultCellStyle.Format = "N2"
        DG.Columns("Revenue").DefaultCellStyle.Format = "N2"
        DG.Columns("Total_Labor").DefaultCellStyle.Format = "N2"


        ' This needs at least one row in the grid.
        DG.Rows(0).Selected = False
        Try
            ' The totals live as text and are reparsed with CDbl on every addition, so each box
            ' must hold a plain number until the formatting at the end.
            T_Total_Gold.Text = "0"
            T_TOTAL_SILVER.Text = "0"
            T_TOTAL_PLATINUM.Text = "0"
            T_Total_Qty.Text = "0"
            T_Total_Sales.Text = "0"
            T_Total_Labor.Text = "0"
            T_Total_Costs.Text = "0"
            T_Total_Tax.Text = "0"
            T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
            Dim i As Integer
            i = 0
            ' The loop ends when i reaches Rows.Count - 1, so the grid's last row is never summed.
            ' With four rows, rows 0, 1 and 2 are added. Any conversion error, such as an empty
            ' cell, jumps to the empty Catch and leaves the totals at their partial sums.
            Do
                ' Negative prices only come from the return branch, so this marks return rows.
                If CInt(DG.Item("Final_Price", i).Value.ToString) < 0 Then
                    ' The yellow back colour and black text set on return rows persist until
                    ' DataSource is replaced.
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black

                End If
                ' Return rows carry negative Qty, Final_Price, Cost and Weight 18K, so adding them
                ' nets returns out of the totals. For example, a sale of 200 and a return of 200
                ' sum to 0.
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item("Qty", i).Value.ToString)
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG.Item("Final_Price", i).Value.ToString)
                ' Weight 18K is Weight_Gold times the karat's value divided by 750, so a weight of
                ' 10 with a karat value of 75 adds 1. Stock types outside the six listed karats
                ' add 0.
                T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG.Item("Weight 18K", i).Value.ToString)
                ' Cost for 'Piece' lines is Cost_price times Qty, and other lines use Cost_price
                ' as is. A piece line with cost 50 and Qty 3 adds 150, and with a price of 200 its
                ' Revenue is 50.
                T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG.Item("Cost", i).Value.ToString)
                T_Total_Labor.Text = CDbl(T_Total_Labor.Text) + CDbl(DG.Item("Total_Labor", i).Value.ToString)

                i += 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        ' Profit is taken from the net sales and net cost totals, after the loop.
        T_Total_Revenue.Text = CDbl(T_Total_Sales.Text) - CDbl(T_Total_Costs.Text)

        ' "Standard" adds thousands separators and two decimals, so these boxes must not be summed
        ' again after this point.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        ' Formatting happens only after T_Total_Revenue has been computed from the unformatted
        ' sales and cost boxes.
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")

        T_TOTAL_SALES_AFTER_RETURNS.Text = Format(T_TOTAL_SALES_AFTER_RETURNS.Text, "Standard")
        T_Total_Revenue.Text = Format(T_Total_Revenue.Text, "Standard")
        T_Total_Labor.Text = Format(T_Total_Labor.Text, "Standard")
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside one quoted SQL literal; Nothing becomes
    ''' an empty string. Percent signs and underscores pass through, so they still act as wildcards
    ''' in the LIKE filters.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

End Class
