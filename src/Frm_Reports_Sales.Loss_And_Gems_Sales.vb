' Builds and runs two sales reports for this form, each a parameterized SQL Server query whose
' rows go into the grid DG. Button15 reports gold loss in grams for non-stone items, and Button16
' reports stone sales with carat and price columns. Each query is a sales SELECT joined by UNION
' ALL to a returns SELECT, with return amounts negated so a sale and its return net out. Filters
' come from the form's text boxes and combo boxes and are added only when filled in, once to each
' half of the query. Both handlers share the form-level sql, cmd, adp and con members and close
' con when the fetch ends.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DG with non-stone sales and returns for the chosen dates and puts the summed
    ''' Loss_In_Grams in T_Total_Gold.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button15.Click
        ' Loss_In_Grams treats G_Loss and G_Loss2 as percentages of the two gold weights: 10 g at
        ' loss 5 plus 4 g at loss 2.5 gives 0.5 + 0.1 = 0.6 g.
        sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],od.Description,
        od.Qty, I.G_Stock_Type, I.G_Weight_Gold, I.G_Loss, I.G_Stock_Type2, I.G_Weight_Gold2, I.G_Loss2,
        (I.G_Loss*I.G_Weight_Gold*0.01 + I.G_Weight_Gold2*I.G_Loss2*0.01) as [Loss_In_Grams]
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @From_Date and @To_Date  
        and od.delete_Flag='0'  "

        ' Conditions added from here up to the UNION ALL belong to the sales SELECT only, so this
        ' block must be finished before the returns text is appended.
        If Me.T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If Me.T_Invoice_Number.Text <> "" Then
            sql += " and o.I_ID = @Invoice_Number "
        End If

        If Me.T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        If Me.T_External_Ref_Number.Text <> "" Then
            sql += " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        End If
        ' Gold keeps 'Purchase Order' and 'Gold PO' items, Diamonds keeps 'Diamond PO', and
        ' neither keeps all three types.
        If Me.RB_GOLD.Checked = True Then
            sql += " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        ElseIf Me.RB_Diamonds.Checked = True Then
            sql += " and (I.Inventory_Type = 'Diamond PO' )"
        Else
            sql += " and (I.Inventory_Type = 'Diamond PO' or I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        End If
        If Me.CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@Stock_Type "
        End If
        ' An I_ID of '0' is treated as an open order, so ticking the box drops those rows.
        If Me.CB_Exclude_Open_Orders.Checked Then
            sql += " And O.I_ID <>'0' "
        End If

        If Me.CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If Me.CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        If Me.T_SALES_SOURCE.Text <> "" Then
            sql += " and o.Source=@Sales_Source "
        End If
        If Me.CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If Me.T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        If Me.CB_Warehouse.Text <> "" Then
            sql += " and od.Warehouse=@Warehouse "
        End If
        If Me.CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If Me.CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If Me.T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If Me.T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If

        ' UNION ALL matches columns by position, so this list must keep the same count and order
        ' as the sales SELECT. Its result names come from the sales SELECT. Quantity and loss are
        ' negated, so a returned 0.6 g shows as -0.6. The date is the return's entry date, not the
        ' sale date.
        sql = sql + " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
               'Returned- '+ od.Description,ord.qty*(-1), I.G_Stock_Type, I.G_Weight_Gold, I.G_Loss, I.G_Stock_Type2, I.G_Weight_Gold2,
                    I.G_Loss2 ,(-1)*(I.G_Loss*I.G_Weight_Gold*0.01 + I.G_Weight_Gold2*I.G_Loss2*0.01) as [Loss_in_Grams] 
                from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I
                    where  I.ID= od.Stock_ID and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
               and Orr.Entry_Date between @From_Date and @To_Date
               and od.delete_Flag='0'  "
        If Me.T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If Me.CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If

        ' The same invoice box matches the return number in this half and the invoice number in
        ' the sales half.
        If Me.T_Invoice_Number.Text <> "" Then
            sql += " and ord.Return_Number = @Invoice_Number "
        End If
        If Me.CB_Exclude_Open_Orders.Checked Then
            sql += " and O.I_ID <>'0' "
        End If
        If Me.CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@Stock_Type "
        End If

        If Me.T_External_Ref_Number.Text <> "" Then
            sql += " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        End If
        If Me.T_SALES_SOURCE.Text <> "" Then
            sql += " and o.Source=@Sales_Source "
        End If
        If Me.CB_Collection.Text <> "" Then
            sql += " And I.Collection=@Collection "
        End If
        If Me.T_Model.Text <> "" Then
            sql += " and I.Model like '%' + @Model + '%' "
        End If
        If Me.CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        If Me.T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        ' Returns are filtered by the warehouse on the return line, while sales use the warehouse
        ' on the order line.
        If Me.CB_Warehouse.Text <> "" Then
            sql += " and ord.Warehouse=@Warehouse "
        End If
        If Me.CB_Other1.Text <> "" Then
            sql += " And I.Other1 =@Other1 "
        End If
        If Me.CB_Other2.Text <> "" Then
            sql += " And I.Other2 =@Other2 "
        End If
        If Me.T_Other3.Text <> "" Then
            sql += "  And I.Other3 like '%' + @Other3 + '%' "
        End If
        If Me.T_Other4.Text <> "" Then
            sql += "  And I.Other4 like '%' + @Other4 + '%' "
        End If

        ' The inventory-type choice is repeated here because a WHERE in one half of a UNION does
        ' not apply to the other.
        If Me.RB_GOLD.Checked = True Then
            sql += " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        ElseIf Me.RB_Diamonds.Checked = True Then
            sql += " and (I.Inventory_Type = 'Diamond PO' )"
        Else
            sql += " and (I.Inventory_Type = 'Diamond PO' or I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
        End If

        ' Every parameter is added whatever the filters are, so a filter only needs its SQL text
        ' appended. Parameters that the text never references go unused.
        cmd = New SqlCommand(sql, con)
        ' The picker dates are sent as dates, not as text. The end time of 11:59:59 PM takes in
        ' the whole last day, because BETWEEN includes both ends.
        cmd.Parameters.AddWithValue("@From_Date", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", Me.DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", Me.T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", Me.T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Model", Me.T_Model.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", Me.T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", Me.CB_Stock_Type.Text)
        ' When CT_ID or S_ID is Nothing, an empty string is sent in its place.
        cmd.Parameters.AddWithValue("@CT_ID", If(Me.CT_ID, ""))
        cmd.Parameters.AddWithValue("@S_ID", If(Me.S_ID, ""))
        cmd.Parameters.AddWithValue("@Sales_Source", Me.T_SALES_SOURCE.Text)
        cmd.Parameters.AddWithValue("@Collection", Me.CB_Collection.Text)
        cmd.Parameters.AddWithValue("@Description", Me.T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Other1", Me.CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", Me.CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", Me.T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", Me.T_Other4.Text)
        adp = New SqlDataAdapter(cmd)
        ' CommandTimeout is in seconds, so 360 lets the query run for up to six minutes.
        cmd.CommandTimeout = 360
        Dim dt As DataTable = New DataTable
        ' con is shared with the other handler, and Finally closes it even when the query or Fill
        ' throws.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        Me.DG.DataSource = dt
        Me.DG.Rows(0).Selected = False
        ' N2 shows two decimals. The column is found by the alias from the sales SELECT, since the
        ' UNION takes its names from there.
        Me.DG.Columns("Loss_In_Grams").DefaultCellStyle.Format = "N2"
        ' The total starts from "0" and adds one row per pass, reading the running value back from
        ' the text box each time.
        Me.T_Total_Gold.Text = "0"
        Dim i As Integer = 0
        Do
            Try
                ' The sum is rounded to two decimals after each addition. A row whose value fails
                ' to convert, such as a null, leaves the total unchanged.
                Me.T_Total_Gold.Text = Math.Round(CDbl(Me.T_Total_Gold.Text) + CDbl(dt.Rows(i).Item("Loss_In_Grams")), 2)
            Catch ex As Exception
            End Try
            i += 1
        Loop Until i >= dt.Rows.Count
    End Sub

    ''' <summary>
    ''' Fills DG with stone sales and returns for the chosen dates. It has no total, and its returns
    ''' are shown as negative amounts.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button16.Click

        ' This is the counterpart of Button15's query: it keeps only Inventory_Type 'Stones' lines
        ' and joins Stones_Inventory instead of Inventory.
        sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,OD.Description,
       Od.Weight_Diamond_A as [Carat],od.Unit_Price as [Price/Carat],Od.Item_Discount as [Discount%],od.Final_Price as [Price],
               od.cost_price as [Cost Price],I.Purchase_Price_Carat    
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @From_Date and @To_Date  
        and od.delete_Flag='0'   "

        If Me.T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If Me.CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@Stock_Type "
        End If

        If Me.CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If

        If Me.T_Invoice_Number.Text <> "" Then
            sql += " and o.I_ID = @Invoice_Number "
        End If
        If Me.CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        ' The group filter is used only by this stone report and matches the stone's Item_Group.
        If Me.CB_Group.Text <> "" Then
            sql += " and I.Item_Group= @Group "
        End If
        If Me.T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        If Me.CB_Warehouse.Text <> "" Then
            sql += " and od.Warehouse=@Warehouse "
        End If
        ' Columns line up by position with the sales SELECT, so Total_Price fills the Price/Carat
        ' column and Total_Cost fills Cost Price. Price, total and cost are negated. Carat and
        ' discount keep their sign.
        sql = sql + " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,OD.Description,
    Od.Weight_Diamond_A,ord.Total_Price*(-1),Ord.Item_Discount,ord.Final_Price*(-1), 
         ord.total_Cost*(-1),I.Purchase_Price_Carat
  
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones' and orr.Invoice_number=O.I_ID and ord.Entry_Date=orr.Entry_Date
       and Orr.Entry_Date between @From_Date and @To_Date
       and od.delete_Flag='0'  "
        If Me.T_Barcode_Filter.Text <> "" Then
            sql += " and od.barcode = @Barcode "
        End If
        If Me.CB_Stock_Type.Text <> "" Then
            sql += " And od.Stock_Type=@Stock_Type "
        End If
        If Me.CB_S_Category.Text <> "" Then
            sql += " and od.CT_ID=@CT_ID "
        End If
        If Me.T_Invoice_Number.Text <> "" Then
            ' For returns, the invoice box is compared with the return number.
            sql += " and ord.Return_Number = @Invoice_Number "
        End If
        If Me.CB_Group.Text <> "" Then
            sql += " and I.Item_Group= @Group "
        End If
        If Me.CB_Supplier.Text <> "" Then
            sql += " and od.S_ID=@S_ID "
        End If
        If Me.T_Description_Filter.Text <> "" Then
            sql += " and  od.description Like '%' + @Description + '%' "
        End If
        If Me.CB_Warehouse.Text <> "" Then
            sql += " and ord.Warehouse=@Warehouse "
        End If
        ' Only the parameters this query can reference are added. The dates follow the same
        ' day-boundary rule as in Button15.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From_Date", Me.DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", Me.DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", Me.T_Barcode_Filter.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", Me.CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@CT_ID", If(Me.CT_ID, ""))
        cmd.Parameters.AddWithValue("@Invoice_Number", Me.T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(Me.S_ID, ""))
        cmd.Parameters.AddWithValue("@Group", Me.CB_Group.Text)
        cmd.Parameters.AddWithValue("@Description", Me.T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Warehouse", Me.CB_Warehouse.Text)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 360

        cmd.CommandTimeout = 360
        Dim dt As DataTable = New DataTable
        ' The connection is opened here and closed in Finally, as in Button15.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        ' Binding replaces whatever the grid held from either report.
        Me.DG.DataSource = dt
        Me.DG.Rows(0).Selected = False
    End Sub

End Class
