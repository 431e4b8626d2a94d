' Loads the consignment line items into the details grid and recomputes the order totals. One of
' two UNION ALL queries is built. When Receiver is "Report", it selects every line of an entry
' date, optionally limited to a sales counter. Otherwise it selects the lines of one order, keyed
' by counter, O_ID, operation day, day order ID and shift. The result fills dsDetails, which
' becomes the data source of DG_Details. The grid is then styled by column position, and a row
' walk sums quantity, price, money, 995 gold and VAT into the total boxes, from which the TTC
' total is derived last.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads form-level state (Receiver, Entry_date, Sales_Counter, O_ID, Operation_Day,
    ''' Operation_Day_Order_ID, Shift_ID, Mobile) and Frm_Main settings, so these must be set before
    ''' the call. It reuses the shared sql, cmd, adp and con fields rather than local objects.
    ''' </summary>
    Sub Load_Order_Items_Old()
        If Receiver = "Report" Then

            ' The first report arm takes non-stone lines joined to Inventory items of type
            ' Purchase Order or Production. The [%] column is the margin on the final price: final
            ' 150 and cost 120 give round(30/150*100,2) = 20.00. The Case returns 0 when
            ' Final_Price equals zero, so the division is skipped. The two _Equiv columns multiply
            ' by LBP_RATE_SELL, whose value is spliced into the SQL text.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                       I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,'' as [Image_File_Directory],
                       Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                       ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                       Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                       od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,I.G_Tagged_Weight_Gold   FROM Consignment_Details od, Inventory I where   od.Item_Type<> 'Stone' and  i.inventory_type in ('Purchase Order','Production') 
                       and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date "
            ' Unless invoices may span several warehouses (flag "1"), the arm is limited to the
            ' sales counter. The same clause is appended after every arm because each SELECT in
            ' the union needs its own filter.
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "   and Od.Counter=@Sales_Counter   "
            End If
            ' Stone lines join Stones_Inventory instead. The three stone-count columns become
            ' od.qty, '0', '0', and the four trailing Inventory-only columns are filled with
            ' constants. This keeps every arm at the same column count and order, which UNION ALL
            ' requires.
            sql = sql + " and od.delete_flag='0' " & " " & "Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, 
                      od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS,
                     od.Cost_Price, od.Item_Type, od.qty, '0', '0',Invoice_Text,'' as [Image_File_Directory],
                     Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                     Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,'','','','0'  From Consignment_Details od, Stones_Inventory I 
                      Where i.Id = od.Stock_Id and od.Item_Type= 'Stone'   and od.entry_Date=@Entry_Date "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sales_Counter   "
            End If
            ' The third arm repeats the first for Diamond PO and Gold PO inventory. Its
            ' delete_flag filter sits before the counter clause appended next, so the clause still
            ' joins with AND.
            sql = sql + "And od.delete_flag='0' Union All select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,  Invoice_text,'' as [Image_File_Directory],Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%] 
                   ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                    Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995
                    ,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,I.G_Tagged_Weight_Gold  
                    FROM Consignment_Details od, Inventory I where  od.Item_Type<> 'Stone' and 
                    i.inventory_type in ('Diamond PO','Gold PO') and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date  and od.delete_flag='0'  " & " "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sales_Counter   "
            End If
            ' Service lines have no inventory join, so the image column takes a fixed binary
            ' literal and the other inventory columns are constants. The final ORDER BY sorts the
            ' whole union by line ID, newest first.
            sql = sql + "  " & " " & "Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
                     od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                      Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','','0'
                      From Consignment_Details od  Where 1=1 and od.entry_Date=@Entry_Date "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sales_Counter   "
            End If
            sql = sql + " And od.delete_flag ='0' and od.Item_Type='Service' order by od.ID Desc"


        Else

            ' In the order view, the same kinds of lines are filtered to one order by counter,
            ' O_ID, operation day, day order ID and shift, with no warehouse flag. This branch
            ' adds od.Default_Discount before G_Tagged_Weight_Gold, so its trailing column
            ' positions differ from the report branch. Its arms come in a different order, ending
            ' with stones.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, 
             I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,'' as [Image_File_Directory]  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
               ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,
                od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,I.G_Tagged_Weight_Gold 
                FROM Consignment_Details od, Inventory I where  od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Purchase Order','Production') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0' Union ALl select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,   Invoice_Text ,'' as [Image_File_Directory],Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                 Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                 od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,I.G_Tagged_Weight_Gold 
                 FROM Consignment_Details od, Inventory I where   od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Diamond PO','Gold PO') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
              od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',od.Default_Discount,'0'
               From Consignment_Details od  Where 1=1 And od.O_ID=  @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Service' and Od.Counter=@Counter 
             Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,'' as [Image_File_Directory]  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB ,'','','',od.Default_Discount,'0'
               From Consignment_Details od, Stones_Inventory I Where i.Id = od.Stock_Id And od.O_ID=  @O_ID and Od.Counter=@Counter   and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Stone' order by od.id desc"

        End If
        ' Keeps the final query text in the form-level sales_Sql field.
        sales_Sql = sql
        ' Empties the table first so that Fill replaces, rather than appends to, rows from an
        ' earlier load.
        dsDetails.Clear()
        cmd = New SqlCommand(sql, con)
        ' All seven parameters are added in both modes, although each query references only some
        ' of them. If(x, String.Empty) sends an empty string instead of Nothing, because a
        ' parameter whose value is Nothing counts as not supplied when the command runs.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_date, String.Empty))
        cmd.Parameters.AddWithValue("@Sales_Counter", If(Sales_Counter, String.Empty))
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, String.Empty))
        cmd.Parameters.AddWithValue("@O_ID", If(O_ID, String.Empty))
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, String.Empty))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", If(Operation_Day_Order_ID, String.Empty))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, String.Empty))
        adp = New SqlDataAdapter(cmd)
        ' The connection is opened explicitly, so Fill leaves it open. The Finally block closes it
        ' even when the query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsDetails)
        Finally
            con.Close()
        End Try
        DG_Details.DataSource = dsDetails
        Rows_Count = dsDetails.Rows.Count
        With DG_Details
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"

            ' Column indices are positional against the bound result columns. Adding, removing or
            ' reordering SELECT columns changes which fields these lines hide and which ones the
            ' totals loop reads.
            DG_Details.Rows(0).Selected = False
            DG_Details.Columns(1).Visible = False
            DG_Details.Columns(2).Visible = False
            DG_Details.Columns(0).Width = 100
            DG_Details.Columns(10).Visible = False
            DG_Details.Columns(11).Visible = False
            DG_Details.Columns(12).Visible = False
            DG_Details.Columns(19).Visible = False
            DG_Details.Columns(24).Visible = False
            ' This column is looked up by name, so it does not depend on position.
            DG_Details.Columns("G_Tagged_Weight_Gold").Visible = False
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                DG_Details.Columns(18).Visible = True
            Else
                DG_Details.Columns(18).Visible = False
            End If
        End With
        ' Totals restart from zero so a reload does not add onto the previous figures.
        TQTy = "0"
        T_Total.Text = "0"
        T_Total_Gold_995.Text = "0"
        T_Total_Money.Text = "0"
        T_Total_VAT.Text = "0"
        T_Total_TTC.Text = "0"

        Try
            Dim irow As Integer = 0

            ' The loop walks rows 0 through Rows.Count - 2, leaving the last grid row out of the
            ' sums. Do...Loop Until tests after the body, so row 0 is always attempted. Any failed
            ' conversion jumps to the empty Catch, and the totals keep whatever was added before
            ' the failure.
            Do
                ' Rows whose index-9 value is at most their index-18 value are painted red with
                ' black text.
                If CDbl(DG_Details.Item(9, irow).Value.ToString) <= CDbl(DG_Details.Item(18, irow).Value.ToString) Then
                    DG_Details.Rows(irow).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_Details.Rows(irow).DefaultCellStyle.ForeColor = Color.Black
                End If
                Dim Item_Price As String
                ' This is the money price after the line's percentage discount: 200 with
                ' Item_Discount 10 gives 200 - (200 * 0.01 * 10) = 180.
                Item_Price = CDbl(dsDetails.Rows(irow).Item("Money_Selling_Price")) - ((CDbl(dsDetails.Rows(irow).Item("Money_Selling_Price")) * 0.01) * CDbl(dsDetails.Rows(irow).Item("Item_Discount")))
                ' Each total box holds its running sum as text and is converted back with CDbl on
                ' every pass.
                T_Total_Gold_995.Text = (CDbl(T_Total_Gold_995.Text) + CDbl(dsDetails.Rows(irow).Item("Weight_995")))
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(Item_Price)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(dsDetails.Rows(irow).Item("VAT_Amount"))
                ' T_Total and TQTy read grid columns 9 and 6 by position, while the other totals
                ' read dsDetails by field name.
                T_Total.Text = CDbl(T_Total.Text) + CDbl((DG_Details.Item(9, irow).Value.ToString))
                TQTy = CDbl(TQTy) + CDbl(DG_Details.Item(6, irow).Value.ToString)
                irow = irow + 1
            Loop Until irow = (DG_Details.Rows.Count - 1)

        Catch
        End Try
        Try
            ' The cast throws when column 34 is not an image column. The empty Catch ignores that,
            ' so the rest of the method still runs.
            DirectCast(DG_Details.Columns(34), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch
        End Try
        L_Total_Qty.Text = "TOTAL QTY: " & TQTy
        ' The certificate fields are prefilled from the client name box and the Mobile field.
        T_Name_Certificate.Text = T_Client_Name.Text
        T_Mobile_Certificate.Text = Mobile
        If Receiver = "Report" Then
            DG_Main.Enabled = False
        End If
        ' The grid is shown only with more than one row, matching the loop's treatment of the last
        ' row as outside the data.
        If DG_Details.RowCount > 1 Then
            DG_Details.Visible = True
        Else
            DG_Details.Visible = False
        End If
        ' TTC is VAT plus the money total when charges are split, and VAT plus T_Total otherwise.
        ' For example, VAT 18 and money 180 give 198. It runs after the loop so it uses the
        ' finished sums.
        If CB_Split_Charges.Checked = True Then
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total_Money.Text)
        Else
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
        End If

    End Sub


End Class
