' Produces the detailed sales-and-returns grid. B_Sales_Click picks a UNION ALL query from the
' radio buttons and appends one WHERE condition to each part for every filled filter box. It then
' passes the finished command to Add_Sales_Parameters, which adds a value for each @name under the
' same non-empty tests. The query runs on the form's shared con, cmd and adp fields, the result is
' bound to DG, and one pass over the rows colours them and builds running totals in the P_Details
' boxes, reading most cells by position. Each branch has its own column layout, so formatting,
' hiding and totalling indexes must follow that branch's SELECT lists. The margin and its
' percentage over cost are worked out last, from the formatted totals.
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits Form

    ''' <summary>
    ''' Builds and runs one of four sales/returns queries, chosen by the radio buttons: services,
    ''' gold or diamond, stones, or everything. It then binds the grid and computes the totals shown
    ''' in P_Details.
    ''' </summary>
    Public Sub B_Sales_Click(sender As Object, e As EventArgs) Handles B_Sales.Click
        Clear_Fields()
        ' Receiver and Export are set to the report name before any query runs, so they already
        ' hold "Sales Details" even if building or running the query throws further down.
        Receiver = "Sales Details"
        Export = "Sales Details"
        ' The gold total is expressed in the configured fund type, which is the same divisor used
        ' for Equiv Weight.
        L_Total_Gold.Text = "Total Gold " & Frm_Main.Main_Gold_Fund_Type
        ' The row height is set on the template before DG is bound, so the rows created by the
        ' DataSource assignment take this height.
        DG.RowTemplate.Height = Frm_Main.Row_Template_Height
        ' The first checked choice in this order decides the query: services, then gold or
        ' diamonds, then gems. Anything else, such as all categories or all but services, falls to
        ' the last branch.
        If RB_Services.Checked Then

            ' Equiv Weight is Weight_Gold × the stock type's value ÷ Main_Gold_Fund_Type. Weight
            ' 18K uses the same product ÷ 750. For example, 5 g with a stock-type value of 600
            ' gives 5 × 600 ÷ 750 = 4 in Weight 18K. Unlisted stock types fall to '0', which SQL
            ' converts to a number. The Frm_Main values are pasted in as text, so they must render
            ' as SQL numeric literals with a dot decimal, and the fund type must be non-zero.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
            'SERVICE' as [Category] ,Od.Description,Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price,
            ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
           	     case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            Else '0' End as [Equiv Weight],
        od.Cost_price*od.qty as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
             case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K],
        o.Counter,o.Employee,'' as [Collection],od.Vat_Percentage,od.Vat_Amount,'' as [Model]
"
            ' Services have no inventory image, so a fixed varbinary literal gives this part an
            ' [Image] column of binary type. This keeps the column count equal to the other half
            ' when images are on.
            If CB_With_Images.Checked Then sql += " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            ' This tail follows the optional Image column, so Source sits at index 30 without
            ' images and at 31 with them. The FROM uses comma joins with the join tests in WHERE,
            ' and OD.Entry_Date=O.O_Date ties each line to its order's date as well as its O_ID.
            sql += " ,O.Source, od.Warehouse,od.Unit_Price, 
            od.Money_Selling_Price,od.Gold_Ounce, od.Fixed_Ounce_Price, od.Gold_Value_Delta,O.Payment_Type

            from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Service'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
            ' Service lines have no barcode, external reference, category, collection or model. If
            ' any of those filters is set, "1=2" makes this part return no rows instead of
            ' silently ignoring the filter.
            If T_Barcode_Filter.Text <> "" Or T_External_Ref_Number.Text <> "" Or CB_S_Category.Text <> "" Or CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql += "and 1=2"
            ' N'%' keeps the wildcard pieces as nvarchar. The test is a contains match, so "ring"
            ' matches any description holding that text anywhere.
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like N'%' + @Description + N'%' "
            ' This part has no Inventory join, so item type and origin are checked through EXISTS
            ' on Inventory by Stock_ID. When either filter is set, a service line with no matching
            ' inventory row is dropped.
            If CB_Item_Type.Text <> "" Then sql += " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.G_Item_Type=@Item_Type) "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_Origin.Text <> "" Then sql += " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.Origin=@Origin) "
            ' Sale rows filter on the order line's warehouse. The return half below filters on
            ' ord.Warehouse instead.
            If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
            If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
            ' Remarks is a contains match on the order's remarks. Return rows apply the same test
            ' through their original order.
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  N'%' + @Remarks + N'%' "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            ' BETWEEN includes both ends, so for a range of 100 to 200 a line at exactly 200 is
            ' kept. The bounds arrive as strings from Add_Sales_Parameters, and SQL Server
            ' converts them to the price column's numeric type for the comparison.
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "
            ' Every branch of a UNION ALL must return the same number of columns in the same
            ' order. The grid code reads cells by position (8 Qty, 9 qty_R, 12 Final_Price, 14
            ' Equiv Weight, 15 Cost, 28 Vat_Amount in this layout), so adding, removing or moving
            ' a column in any one part shifts every index below. Column names come from the first
            ' SELECT only.
            sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
            o.O_ID as [Order#],'SERVICE' as [Category],
       'Returned- '+ od.Description,ord.Price*(-1) , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, 
        ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1),    	     case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End   as [Equiv Weight]  ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
           case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End  as [Weight18k] ,
        o.Counter,o.Employee  ,'' ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
"
            ' The return half must add the image column under the same test as the sale half.
            ' Otherwise the two SELECTs differ in column count and the UNION ALL is rejected.
            If CB_With_Images.Checked Then sql += "     ,
             
  CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            ' ord.OD_ID = od.ID ties each return line to the sale line it reverses. The delete
            ' flags of both lines must be '0'.
            sql += " ,O.Source, ord.Warehouse,od.Unit_Price,od.Money_Selling_Price*(-1),od.Gold_Ounce , 
ord.Fixed_Ounce_Price, ord.Gold_Value_Delta,O.Payment_Type
            From Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type = 'Service'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "

            ' Each part of a union has its own WHERE, so the guard that forces no rows when an
            ' inapplicable filter is set has to be repeated here.
            If T_Barcode_Filter.Text <> "" Or T_External_Ref_Number.Text <> "" Or CB_S_Category.Text <> "" Or CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql += "and 1=2"
            ' Item type and origin reach service returns through the same EXISTS tests, keyed on
            ' the original sale line's Stock_ID.
            If CB_Item_Type.Text <> "" Then sql += " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.G_Item_Type=@Item_Type) "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_Origin.Text <> "" Then sql += " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.Origin=@Origin) "
            ' Return rows filter on the return's own Source, while sale rows use the order's
            ' Source.
            If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
            ' Employee and remarks on return rows are taken from the original order, not from the
            ' return record.
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            ' In return rows the invoice filter matches the return number. A single number can
            ' therefore bring back both a sale and a return that share it.
            If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like N'%' + @Description + N'%' "
            ' Return rows filter on the warehouse recorded on the return line, which can differ
            ' from the warehouse of the sale line.
            If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "
            ' Return rows are also dropped when the original order's I_ID is '0', so returns
            ' against such orders disappear along with the orders themselves.
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            ' The price filter tests the original sale line's Final_Price, not the returned price,
            ' so a return is kept or dropped together with the sale it reverses.
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' A fresh command and adapter are built on the shared connection for every run. The
            ' adapter keeps a reference to cmd as its SelectCommand, so parameters and the timeout
            ' set on cmd afterwards still apply when Fill runs.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            ' The timeout is in seconds, so 360 gives the union six minutes before SqlClient
            ' raises a timeout error.
            cmd.CommandTimeout = 360
            ' Parameters are added only after the SQL text is complete. Every @name the text uses
            ' must be added here, so each filter's SQL and its parameter must be tied to the same
            ' control test.
            Add_Sales_Parameters(cmd)
            Dim dt As New DataTable
            ' Open is outside the Try, so a failed Open skips the query and leaves nothing to
            ' close. Once the connection is open, the Finally closes it whether or not the query
            ' succeeds.
            con.Open()
            ' Fill leaves a connection it did not open still open, so the connection is closed
            ' explicitly after filling.
            Try
                ' ExecuteNonQuery runs the SELECT and discards its rows, and Fill then runs the
                ' same command again to load the table, so the whole union executes twice per
                ' click.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            ' The index-based formatting, hiding and totalling that follow refer to this table's
            ' column order. They rely on the services layout, with its first SELECT's column count
            ' and order.
            DG.DataSource = dt
            ' Mono's grid makes no column for a byte() field (Windows makes an image column after the services fields): add it empty.
            If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image")
            ' Clears the selection the grid places on its first row after binding.
            DG.Rows(0).Selected = False
            ' In this layout 14 is Equiv Weight, 15 is Cost and 23 is Weight 18K.
            DG.Columns(15).DefaultCellStyle.Format = "N2"
            DG.Columns(14).DefaultCellStyle.Format = "N2"
            DG.Columns(23).DefaultCellStyle.Format = "N2"
            ' Column 15 is Cost here.
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns(15).Visible = False
            ' The VAT columns stay visible only when Sales_VAT_Calculations is exactly "1". Any
            ' other value, including an empty one, hides them, and tax is still totalled from
            ' column 28 either way.
            If Frm_Main.Sales_VAT_Calculations <> "1" Then
                ' Columns 27 and 28 are Vat_Percentage and Vat_Amount in this layout.
                DG.Columns(28).Visible = False
                DG.Columns(27).Visible = False
            End If
            ' The whole totalling loop sits in one Try. A cell that CDbl cannot parse, such as an
            ' empty string from a DBNull, ends the loop silently and leaves totals summed only up
            ' to that row.
            Try
                ' Silver and platinum are reset here but never summed in the services branch, so
                ' they show 0. The gold box likewise stays 0, since service rows add no gold.
                T_Total_Gold.Text = "0"
                T_TOTAL_SILVER.Text = "0"
                T_TOTAL_PLATINUM.Text = "0"
                T_Total_Qty.Text = "0"
                T_Total_Sales.Text = "0"
                T_Total_Costs.Text = "0"
                T_Total_Tax.Text = "0"
                T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
                ' The exit test comes after the body, so the loop covers rows 0 to Rows.Count-2.
                ' With three grid rows, rows 0 and 1 are summed and the loop stops when i reaches
                ' 2. With a single grid row, i passes the exit value without matching it, and the
                ' next read throws, which the outer Catch absorbs.
                Dim i As Integer = 0
                Do
                    ' Red marks lines where Qty and qty_R differ. Return rows put the same negated
                    ' quantity in both columns, so they never turn red.
                    If DG(8, i).Value.ToString <> DG(9, i).Value.ToString Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    End If
                    ' Yellow is tested after red, so a line that is both shows yellow. Return rows
                    ' carry a negated cost and land here. CInt rounds first, so a cost between
                    ' -0.5 and 0 rounds to 0 and stays uncoloured.
                    If CInt(DG(15, i).Value.ToString) < 0 Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    ' The running totals live in the text boxes themselves. Each step parses the
                    ' current text with CDbl and writes the new sum back, so the boxes must be
                    ' reset to "0" before the loop.
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG(8, i).Value.ToString)
                    ' Sales add Final_Price from column 12, which return rows carry negated. A
                    ' sale of 1,000 and a return of 300 therefore total 700.
                    T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG(12, i).Value.ToString)
                    ' Cost adds column 15, which holds od.Cost_price×qty on sale rows and
                    ' -ord.total_Cost on return rows.
                    T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG(15, i).Value.ToString)
                    ' In this branch the after-returns total adds the same column 12 as total
                    ' sales, so the two boxes end with the same figure.
                    T_TOTAL_SALES_AFTER_RETURNS.Text = CDbl(T_TOTAL_SALES_AFTER_RETURNS.Text) + CDbl(DG(12, i).Value.ToString)
                    ' Tax adds Vat_Amount from column 28, which return rows carry negated, so
                    ' returned VAT is subtracted.
                    T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + CDbl(DG(28, i).Value.ToString)
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As Exception
            End Try
            If CB_With_Images.Checked Then
                ' With images on, the image column sits at 30, right after Model. Without images,
                ' 30 is Source.
                DG.Columns(30).Width = 150
                ' Column 30 must be a DataGridViewImageColumn here, or the DirectCast throws
                ' InvalidCastException, and no Try catches it at this point.
                DirectCast(DG.Columns(30), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
            ' Services margin is worked out here, but it is assigned again after the If block from
            ' the formatted boxes, and that later value is the one left on screen.
            T_Total_Revenue.Text = CDbl(T_Total_Sales.Text) - CDbl(T_Total_Costs.Text)

            ' Format with "Standard" gives thousands separators and two decimals in the current
            ' culture, so 12345.5 becomes 12,345.50. CDbl can read that text back when the totals
            ' are parsed again below.
            T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
            T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
            T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")
            T_TOTAL_SALES_AFTER_RETURNS.Text = Format(T_TOTAL_SALES_AFTER_RETURNS.Text, "Standard")
            T_Total_Revenue.Text = Format(T_Total_Revenue.Text, "Standard")

            ' The panel is shown here, but the end of the method hides it again when
            ' Gen_Show_Cost_Price is "OFF".
            P_Details.Visible = True
        ElseIf RB_GOLD.Checked Or RB_Diamonds.Checked Then

            ' Gold and diamond lines join Inventory for category, collection, model and image.
            ' Invoice_Text moves after the last main column here, so from index 20 on the
            ' positions differ from the services layout.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,
            Od.Description,Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price, ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
        case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End as [Equiv Weight],
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
        Weight_Diamond_A as [Carat],Weight_OS,Stock_Type,I.Inventory_Type,od.Weight_Silver,od.Weight_Platinum,
         case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K],
        o.Counter,o.Employee,I.Collection,od.Vat_Percentage,od.Vat_Amount,I.Model
        "
            ' Image_DB comes from the joined Inventory row. The return half adds it under the same
            ' test, so both SELECTs keep equal column counts.
            If CB_With_Images.Checked = True Then sql += "  
        ,I.Image_DB  "

            ' In this layout Invoice_Text sits in the tail after Gold_Ounce rather than among the
            ' weights. As a result silver and platinum fall at 20 and 21, and the column after
            ' Model is 29.
            sql += "  ,O.Source,Od.Warehouse,od.Unit_Price, od.Money_Selling_Price,od.Gold_Ounce ,od.Invoice_Text, 
            od.Fixed_Ounce_Price, od.Gold_Value_Delta,O.Payment_Type
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
            ' Barcode is an exact match, while model, external reference and description below are
            ' contains matches.
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            ' On sale rows the invoice box is matched against the order's I_ID.
            If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            ' Model and external reference are read from the Inventory record joined on Stock_ID,
            ' not from the order line.
            If T_Model.Text <> "" Then sql += " and I.Model like '%' + @Model + '%' "
            If T_External_Ref_Number.Text <> "" Then sql += " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
            ' The gold and diamond choice is made only by the inventory record's Inventory_Type.
            ' Both use the same query.
            If RB_GOLD.Checked = True Then
                sql += " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
            Else
                sql += " and (I.Inventory_Type = 'Diamond PO' )"
            End If
            ' Location and item group also come from the Inventory record, so they narrow sale
            ' rows to items stored with those values.
            If CB_Location.Text <> "" Then sql += " and I.Location= @Location "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " And O.I_ID <>'0' "
            ' Category and supplier filter on IDs stored on the detail line. The form fields CT_ID
            ' and S_ID must already hold the IDs for the chosen names when Add_Sales_Parameters
            ' runs.
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
            If CB_Collection.Text <> "" Then sql += " And I.Collection=@Collection "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
            If CB_Other1.Text <> "" Then sql += " And I.Other1 =@Other1 "
            If CB_Other2.Text <> "" Then sql += " And I.Other2 =@Other2 "
            If T_Other3.Text <> "" Then sql += "  And I.Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then sql += "  And I.Other4 like '%' + @Other4 + '%' "
            ' MyCategoryFilter is rebuilt by Filter_My_Categories just before use and appended to
            ' this part's WHERE as raw SQL text.
            If CB_Exclude_Filetered_Categories.Checked = True Then
                ' MyCategoryFilter is appended directly after the previous condition, so its text
                ' must begin with its own space and connector, such as AND, to form valid SQL.
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "
            ' Return half of the gold and diamond query. Quantities, prices, cost and VAT amount
            ' are negated, and Equiv Weight and Weight18K are negated as whole CASE expressions.
            sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
               'Returned- '+ od.Description,ord.Price*(-1) , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, ord.Item_Discount,
               ord.Final_Price*(-1),ord.Final_Price*(-1), (case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) as [Equiv Weight] ,
               ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Weight_Silver,od.Weight_Platinum,
                (case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18K] ,
                o.Counter,o.Employee   ,I.Collection,ord.Vat_Percentage,ord.Vat_Amount *(-1),I.Model
                "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "
            ' These return rows must also match the sale through orr.Invoice_number=O.I_ID and
            ' equal ord and orr entry dates. The services-only return half does not have these
            ' conditions.
            sql += "    ,O.Source,Ord.Warehouse,od.Unit_Price, 
                od.Money_Selling_Price*(-1),od.Gold_Ounce,od.Invoice_Text , ord.Fixed_Ounce_Price, ord.Gold_Value_Delta ,O.Payment_Type
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I
                    where  I.ID= od.Stock_ID and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
               and Orr.Entry_Date between @Date_From and @Date_To
               and od.delete_Flag='0'  "
            ' The return filters repeat the sale half's. Each tests the original sale line or its
            ' inventory record unless the return record (ord or orr) is named.
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
            If CB_Location.Text <> "" Then sql += " and I.Location= @Location "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If CB_Collection.Text <> "" Then sql += " And I.Collection=@Collection "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_Model.Text <> "" Then sql += " and I.Model like '%' + @Model + '%' "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "
            If CB_Other1.Text <> "" Then sql += " And I.Other1 =@Other1 "
            If CB_Other2.Text <> "" Then sql += " And I.Other2 =@Other2 "
            If T_Other3.Text <> "" Then sql += "  And I.Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then sql += "  And I.Other4 like '%' + @Other4 + '%' "
            ' The gold or diamond split is repeated for the return half. Without it, returns of
            ' every inventory type except stones would appear.
            If RB_GOLD.Checked = True Then
                sql += " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
            Else
                sql += " and (I.Inventory_Type = 'Diamond PO' )"
            End If
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' Running this query follows the same steps as the services branch: a new command on
            ' the shared connection, the six-minute timeout, parameters, open, execute, fill and
            ' close.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Add_Sales_Parameters(cmd)
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' Mono's grid makes no column for a byte() field (Windows makes an image column after the gold fields): add it empty.
            If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            DG.Rows(0).Selected = False
            DG.Columns(15).DefaultCellStyle.Format = "N2"
            DG.Columns(14).DefaultCellStyle.Format = "N2"
            DG.Columns(23).DefaultCellStyle.Format = "N2"
            ' Invoice_Text was moved, so VAT percentage and amount sit at 26 and 27 in this
            ' layout, and tax is summed from 27.
            If Frm_Main.Sales_VAT_Calculations <> "1" Then
                DG.Columns(26).Visible = False
                DG.Columns(27).Visible = False
            End If
            ' The cost column is hidden only when Gen_Show_Cost_Price is exactly "OFF", and the
            ' cost total below is still computed.
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns(15).Visible = False
            Try
                T_Total_Gold.Text = "0"
                T_TOTAL_SILVER.Text = "0"
                T_TOTAL_PLATINUM.Text = "0"
                T_Total_Qty.Text = "0"
                T_Total_Sales.Text = "0"
                T_Total_Costs.Text = "0"
                T_Total_Tax.Text = "0"
                ' Carat is reset in this branch because it is summed below, unlike in the services
                ' branch.
                T_Total_Carat.Text = "0"
                T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
                ' The loop covers the same row range, and has the same single-row behaviour, as
                ' the services loop.
                Dim i As Integer = 0
                Do
                    If DG(8, i).Value.ToString <> DG(9, i).Value.ToString Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    End If
                    If CInt(DG(15, i).Value.ToString) < 0 Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG(8, i).Value.ToString)
                    T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG(12, i).Value.ToString)
                    If CDbl(DG(8, i).Value.ToString) > 0 Then
                        ' Both branches add weight × |qty|: when qty is not positive the extra *
                        ' -1 cancels the negative quantity. The sign therefore comes from the
                        ' weight column. A sale of 5 g × 2 adds 10. A return row, whose Equiv
                        ' Weight is already negated to -5 with qty -1, adds (-5)(-1)(-1) = -5.
                        ' Weight_Silver and Weight_Platinum are not negated in the return SELECTs,
                        ' so their return rows add positively.
                        T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG(14, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                        ' Silver and platinum weights come from columns 20 and 21 in this layout
                        ' and are multiplied by the row's quantity, as gold is.
                        T_TOTAL_SILVER.Text = CDbl(T_TOTAL_SILVER.Text) + CDbl(DG(20, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                        T_TOTAL_PLATINUM.Text = CDbl(T_TOTAL_PLATINUM.Text) + CDbl(DG(21, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                    Else
                        T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG(14, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                        T_TOTAL_SILVER.Text = CDbl(T_TOTAL_SILVER.Text) + CDbl(DG(20, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                        T_TOTAL_PLATINUM.Text = CDbl(T_TOTAL_PLATINUM.Text) + CDbl(DG(21, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                    End If
                    ' Carat is read by name because the first SELECT aliases Weight_Diamond_A as
                    ' [Carat].
                    T_Total_Carat.Text = CDbl(T_Total_Carat.Text) + CDbl(DG("Carat", i).Value.ToString)
                    ' Cost at 15 is od.Cost_price×qty for 'Piece' items and the stored cost_price
                    ' otherwise. A piece line costing 40 with qty 3 adds 120, and return rows add
                    ' -total_Cost.
                    T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG(15, i).Value.ToString)
                    T_TOTAL_SALES_AFTER_RETURNS.Text = CDbl(T_TOTAL_SALES_AFTER_RETURNS.Text) + CDbl(DG(12, i).Value.ToString)
                    ' Tax reads column 27, which is Vat_Amount in this layout.
                    T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + CDbl(DG(27, i).Value.ToString)
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As Exception
            End Try
            ' The image column is at 29 here because Invoice_Text no longer precedes it.
            If CB_With_Images.Checked Then DirectCast(DG.Columns(29), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        ElseIf RB_Gems.Checked Then

            ' Stone lines come from Stones_Inventory with quantity fixed at 1 and no gold-weight
            ' columns. This layout is shorter: 14 is cost and 15 is Carat.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,Price,
        '1' as Qty,'1' as qty_R, od.Total_Price, od.Item_Discount, od.Final_Price,
        ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
        od.cost_price ,
        Weight_Diamond_A as [Carat],
        od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,'0',o.Counter,o.Employee,od.Vat_Percentage,od.Vat_Amount
             "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "

            ' The stones tail has no Fixed_Ounce_Price or Gold_Value_Delta. Together with the
            ' missing gold-weight columns, this makes the layout shorter than the others.
            sql += " ,O.Source,Od.Warehouse,od.Unit_Price, od.Money_Selling_Price,od.Gold_Ounce,O.Payment_Type
            From Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
            ' Barcode is an exact match on the order line, as in the other branches.
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' A stone return always counts as one piece, -1 in both quantity columns. Carat is
            ' negated so carat totals net out.
            sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1) , -1,-1, ord.Price*(-1)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1), 
         ord.total_Cost*(-1),Weight_Diamond_A *(-1),    od.Invoice_Text,
      od.Weight_Silver,od.Weight_Platinum,'0',o.Counter,o.Employee,Ord.Vat_Percentage,Ord.Vat_Amount*(-1)
 "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "
            ' Sale rows give Qty and qty_R as the string '1', and return rows give the integer -1.
            ' SQL Server converts '1' to int for the union, so the column comes back numeric.
            sql += "     
       ,O.Source,Ord.Warehouse,od.Unit_Price, od.Money_Selling_Price*(-1),od.Gold_Ounce ,O.Payment_Type
        from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' This category filter lands in the return half's WHERE. The sale half got its own
            ' copy earlier.
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Add_Sales_Parameters(cmd)
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' Mono's grid makes no column for a byte() field (Windows makes an image column after the stones fields): add it empty.
            If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            DG.Rows(0).Selected = False
            If Frm_Main.Sales_VAT_Calculations <> "1" Then
                DG.Columns(21).Visible = False
                DG.Columns(22).Visible = False
            End If
            ' In the stones layout the cost column is 14, so that is the one hidden when cost
            ' display is off.
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns(14).Visible = False
            ' Silver and platinum are neither reset nor summed in this branch.
            Try
                T_Total_Gold.Text = "0"
                T_Total_Qty.Text = "0"
                T_Total_Sales.Text = "0"
                T_Total_Costs.Text = "0"
                T_Total_Carat.Text = "0"
                T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
                T_Total_Tax.Text = "0"
                Dim i As Integer = 0
                Do
                    If DG(8, i).Value.ToString <> DG(9, i).Value.ToString Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    End If
                    ' In this layout 15 is Carat, so the rows that turn yellow are returns, whose
                    ' carats are negated. A return of 0.3 carat gives -0.3, which CInt rounds to
                    ' 0, so that row stays uncoloured.
                    If CInt(DG(15, i).Value.ToString) < 0 Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    ' Quantity is not totalled for stones because every line is fixed at 1 or -1.
                    T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG(12, i).Value.ToString)
                    T_Total_Carat.Text = CDbl(T_Total_Carat.Text) + CDbl(DG("Carat", i).Value.ToString)
                    ' This total reads column 13, Final Price After Return. On sale rows that is
                    ' Price×qty_R less the item-discount percent: price 500, qty_R 1 and discount
                    ' 10 give 500 − 50 = 450. Return rows place -Final_Price there.
                    T_TOTAL_SALES_AFTER_RETURNS.Text = CDbl(T_TOTAL_SALES_AFTER_RETURNS.Text) + CDbl(DG(13, i).Value.ToString)
                    ' Cost reads column 14, the stored cost_price, without any multiplication by
                    ' quantity.
                    T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG(14, i).Value.ToString)
                    T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + CDbl(DG(22, i).Value.ToString)
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As Exception
            End Try
            ' Image column at 24 in the stones layout.
            If CB_With_Images.Checked Then DirectCast(DG.Columns(24), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        Else

            ' All categories combine jewellery sales, optional services, jewellery returns, stone
            ' sales and stone returns, all in the services column layout, so the same indexes
            ' serve every row.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price, 
                ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
        case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End as [Equiv Weight],
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
        Weight_Diamond_A as [Carat],Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],
        o.Counter,o.Employee,I.Collection,od.Vat_Percentage,od.Vat_Amount,I.Model
          "
            ' Image_DB is the Inventory image. Every later part of this union must add a binary
            ' column under the same test to keep the column counts equal.
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "

            ' Each mixed-payment column sums the invoice's live payments of one type: not deleted,
            ' and Cancel_Flag null. ISNULL turns "no payments" into 0, and non-mixed orders always
            ' get 0. The subquery is keyed on the order, so the same invoice total repeats on
            ' every detail line of that invoice.
            sql += "     
         ,O.Source,Od.Warehouse,od.Unit_Price, od.Money_Selling_Price,od.Gold_Ounce , od.Fixed_Ounce_Price, 
                od.Gold_Value_Delta,O.Payment_Type
        , CASE 
    WHEN O.Payment_Type = 'MIXED PAYMENT' 
    THEN ISNULL(
        (SELECT SUM(Total_Amount) 
         FROM Client_Payment_Details 
         WHERE I_ID = O.I_ID 
           AND Payment_Type = 'CASH' 
           AND Delete_Flag = '0' 
           AND C_ID = O.C_ID 
           AND Cancel_Flag IS NULL), 0) 
    ELSE 0 
END AS [Mixed_Payment_Cash],

CASE 
    WHEN O.Payment_Type = 'MIXED PAYMENT' 
    THEN ISNULL(
        (SELECT SUM(Total_Amount) 
         FROM Client_Payment_Details 
         WHERE I_ID = O.I_ID 
           AND Payment_Type = 'CREDIT CARD' 
           AND Delete_Flag = '0' 
           AND C_ID = O.C_ID 
           AND Cancel_Flag IS NULL), 0) 
    ELSE 0 
END AS [Mixed_Payment_Credit_Card]
            from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
            ' Barcode is an exact match on the jewellery sale line. The service parts instead
            ' return no rows once a barcode is entered.
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            ' This part filters the inventory record's stock type, while the other parts filter
            ' the detail line's Stock_Type.
            If CB_Stock_Type.Text <> "" Then sql += " And i.G_Stock_Type=@Stock_Type "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
            If CB_Location.Text <> "" Then sql += " and I.Location= @Location "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            ' Category exclusion is appended to this part, and the jewellery-return, stone-sale
            ' and stone-return parts each add their own copy. The service parts never get it, so
            ' services are not excluded by category.
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If CB_Collection.Text <> "" Then sql += " And I.Collection=@Collection "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_External_Ref_Number.Text <> "" Then sql += " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If T_Model.Text <> "" Then sql += " and I.Model like '%' + @Model + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
            If CB_Other1.Text <> "" Then sql += " And I.Other1 =@Other1 "
            If CB_Other2.Text <> "" Then sql += " And I.Other2 =@Other2 "
            If T_Other3.Text <> "" Then sql += "  And I.Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then sql += "  And I.Other4 like '%' + @Other4 + '%' "
            If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' Services join the union unless "all but services" is chosen. Their two parts fill
            ' Collection and Model with ''.
            If RB_All_But_Services.Checked = False Then
                ' Service sales use 'SERVICE' as Category and have no Inventory join.
                ' Inventory-only filters such as group, location, Other1 to Other4 and the
                ' category exclusion are therefore not applied to them.
                sql += " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
            'SERVICE' as [Category] ,Od.Description,Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price,
            ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
          case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End as [Equiv Weight],
        od.Cost_price*od.qty as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
             case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K],
        o.Counter,o.Employee,'' as [Collection],od.Vat_Percentage,od.Vat_Amount,'' as [Model] 
 "
                If CB_With_Images.Checked Then sql += "  
        ,    
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
       "
                ' The trailing '0','0' line up with Mixed_Payment_Cash and
                ' Mixed_Payment_Credit_Card from the first SELECT. Without them this part has two
                ' columns fewer and the UNION fails.
                sql += "  ,O.Source,Od.Warehouse,od.Unit_Price, od.Money_Selling_Price,od.Gold_Ounce ,
                od.Fixed_Ounce_Price, od.Gold_Value_Delta,O.Payment_Type,'0','0'
            from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Service'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
                If T_Barcode_Filter.Text <> "" Or T_External_Ref_Number.Text <> "" Or CB_S_Category.Text <> "" Or CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql += "and 1=2"
                If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
                If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
                If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
                If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
                If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
                If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
                If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
                If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
                If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
                If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
                If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

                sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
            o.O_ID as [Order#],'SERVICE' as [Category],
       'Returned- '+ od.Description,ord.Price*(-1) , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, 
        ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1),   case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
             when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ")
            when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") 
            when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End   as [Equiv Weight]  ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
           case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End  as [Weight18k] ,
        o.Counter,o.Employee  ,'' ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
"
                If CB_With_Images.Checked Then sql += "  
        ,    
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
       "
                ' Service returns here also need orr.Invoice_number=O.I_ID and equal ord and orr
                ' entry dates. The services-only report's return half does not ask for these.
                sql += "   ,O.Source,Ord.Warehouse,od.Unit_Price, od.Money_Selling_Price*(-1),od.Gold_Ounce , 
                ord.Fixed_Ounce_Price, ord.Gold_Value_Delta,O.Payment_Type,'0','0'
        from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and od.Inventory_Type = 'Service'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
                If T_Barcode_Filter.Text <> "" Or T_External_Ref_Number.Text <> "" Or CB_S_Category.Text <> "" Or CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql += "and 1=2"
                If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
                If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
                If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
                If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
                If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
                If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
                If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "
                If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
                If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            End If
            ' Jewellery returns negate both weight columns, so gold totals subtract them.
            sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1) , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1), (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) as [Equiv Weight] ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k] ,
        o.Counter,o.Employee  ,I.Collection ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),I.Model
             "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "

            ' Return rows pad Mixed_Payment_Cash and Mixed_Payment_Credit_Card with '0'. A
            ' returned line from a mixed-payment invoice therefore shows 0 in both columns.
            sql += "   
       ,O.Source,Ord.Warehouse,od.Unit_Price, od.Money_Selling_Price*(-1),od.Gold_Ounce ,
                ord.Fixed_Ounce_Price, ord.Gold_Value_Delta,O.Payment_Type,'0','0'
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
            and od.Inventory_Type <>'Stones' and orr.Invoice_number=O.I_ID 
                and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_Model.Text <> "" Then sql += " and I.Model like '%' + @Model + '%' "
            If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If CB_Location.Text <> "" Then sql += " and I.Location= @Location "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "
            If T_External_Ref_Number.Text <> "" Then sql += " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
            If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Collection.Text <> "" Then sql += " And I.Collection=@Collection "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If CB_Other1.Text <> "" Then sql += " And I.Other1 =@Other1 "
            If CB_Other2.Text <> "" Then sql += " And I.Other2 =@Other2 "
            If T_Other3.Text <> "" Then sql += "  And I.Other3 like '%' + @Other3 + '%' "
            If T_Other4.Text <> "" Then sql += "  And I.Other4 like '%' + @Other4 + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "

            ' Stone sales fill Equiv Weight with 0 and Weight 18K with '0', and use '' for
            ' collection and model, so they fit the jewellery layout. Quantity is a literal 1.
            sql += " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,Price,
        1,1, od.Total_Price, od.Item_Discount, od.Final_Price,
        ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
       0,
        od.cost_price ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,'0',
                o.Counter,o.Employee,'',od.Vat_Percentage,od.Vat_Amount,''
 "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "
            ' Stone sales keep the live mixed-payment subqueries, like the jewellery sale part, so
            ' both sale parts show each invoice's cash and card totals.
            sql += "   
      ,O.Source,Od.Warehouse,od.Unit_Price , od.Money_Selling_Price,od.Gold_Ounce  , od.Fixed_Ounce_Price, od.Gold_Value_Delta,O.Payment_Type
    , CASE 
    WHEN O.Payment_Type = 'MIXED PAYMENT' 
    THEN ISNULL(
        (SELECT SUM(Total_Amount) 
         FROM Client_Payment_Details 
         WHERE I_ID = O.I_ID 
           AND Payment_Type = 'CASH' 
           AND Delete_Flag = '0' 
           AND C_ID = O.C_ID 
           AND Cancel_Flag IS NULL), 0) 
    ELSE 0 
END AS [Mixed_Payment_Cash],

CASE 
    WHEN O.Payment_Type = 'MIXED PAYMENT' 
    THEN ISNULL(
        (SELECT SUM(Total_Amount) 
         FROM Client_Payment_Details 
         WHERE I_ID = O.I_ID 
           AND Payment_Type = 'CREDIT CARD' 
           AND Delete_Flag = '0' 
           AND C_ID = O.C_ID 
           AND Cancel_Flag IS NULL), 0) 
    ELSE 0 
END AS [Mixed_Payment_Credit_Card]
                from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If T_Invoice_Number.Text <> "" Then sql += " and o.I_ID = @Invoice_Number "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_SALES_SOURCE.Text <> "" Then sql += " and o.Source=@Source "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Warehouse.Text <> "" Then sql += " and od.Warehouse=@Warehouse "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' Stone returns fill Equiv Weight with 0 and have their carats negated.
            sql += " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1) , -1,-1, ord.Price*(-1)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1), 
         0 ,
       ord.total_Cost*(-1),Weight_Diamond_A*(-1),Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,
        od.Weight_Platinum,'0',o.Counter,o.Employee  ,''  ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
 "
            If CB_With_Images.Checked Then sql += "  
        ,I.Image_DB "
            ' Unlike the jewellery return part, this stone return part does not require
            ' orr.Invoice_number=O.I_ID, only matching return numbers, the OD_ID link and equal
            ' entry dates.
            sql += "   
      ,O.Source,Ord.Warehouse,od.Unit_Price , od.Money_Selling_Price*(-1),od.Gold_Ounce , ord.Fixed_Ounce_Price, ord.Gold_Value_Delta,O.Payment_Type,'0','0'
        from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number 
        and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
        and od.Inventory_Type ='Stones'  
                and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
            If T_Barcode_Filter.Text <> "" Then sql += " and od.barcode = @Barcode "
            If CB_Stock_Type.Text <> "" Then sql += " And od.Stock_Type=@Stock_Type "
            If CB_S_Category.Text <> "" Then sql += " and od.CT_ID=@CT_ID "
            If CB_Supplier.Text <> "" Then sql += " and od.S_ID=@S_ID "
            If T_Description_Filter.Text <> "" Then sql += " and  od.description Like '%' + @Description + '%' "
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql += MyCategoryFilter
            End If
            If T_Employee.Text <> "" Then sql += " and o.Employee=@Employee "
            If CB_Group.Text <> "" Then sql += " and I.Item_Group= @Group "
            If T_SALES_SOURCE.Text <> "" Then sql += " and orr.Source=@Source "
            If T_REMARKS.Text <> "" Then sql += " and o.Remarks like  '%' + @Remarks + '%' "
            If T_Invoice_Number.Text <> "" Then sql += " and ord.Return_Number = @Invoice_Number "
            If CB_Exclude_Open_Orders.Checked = True Then sql += " and O.I_ID <>'0' "
            If CB_Warehouse.Text <> "" Then sql += " and ord.Warehouse=@Warehouse "
            If CB_PRICE_RANGE.Text <> "" Then sql += " And od.final_price BETWEEN @Price_From and @Price_To "

            ' With services included, this union has six parts: jewellery sales, service sales,
            ' service returns, jewellery returns, stone sales and stone returns. Without services
            ' it has four.
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            cmd.CommandTimeout = 360
            Add_Sales_Parameters(cmd)
            Dim dt As New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' Mono's grid makes no column for a byte() field (Windows makes an image column after the model field): add it empty.
            If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
            DG.Rows(0).Selected = False
            DG.Columns(15).DefaultCellStyle.Format = "N2"
            DG.Columns(14).DefaultCellStyle.Format = "N2"
            DG.Columns(23).DefaultCellStyle.Format = "N2"
            If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns(15).Visible = False
            If Frm_Main.Sales_VAT_Calculations <> "1" Then
                DG.Columns(28).Visible = False
                DG.Columns(27).Visible = False
            End If
            Try
                T_Total_Gold.Text = "0"
                T_TOTAL_SILVER.Text = "0"
                T_TOTAL_PLATINUM.Text = "0"
                T_Total_Qty.Text = "0"
                T_Total_Sales.Text = "0"
                T_Total_Costs.Text = "0"
                T_Total_Carat.Text = "0"
                T_Total_Tax.Text = "0"
                T_Total_Fixing_Difference.Text = "0"
                T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
                Dim i As Integer = 0
                Do
                    If DG(8, i).Value.ToString <> DG(9, i).Value.ToString Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                    End If
                    If CInt(DG(15, i).Value.ToString) < 0 Then
                        DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                        DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                    End If
                    T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG(8, i).Value.ToString)
                    T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG(12, i).Value.ToString)
                    ' Cost at 15 differs by part. It is cost×qty for 'Piece' jewellery and for
                    ' services, the stored cost_price for other jewellery and for stone sales, and
                    ' -total_Cost on every return.
                    T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG(15, i).Value.ToString)
                    Try
                        ' Gold_Value_Delta is read by name. A value that does not parse drops only
                        ' that row's fixing difference instead of ending the loop.
                        T_Total_Fixing_Difference.Text = CDbl(T_Total_Fixing_Difference.Text) + CDbl(DG("Gold_Value_Delta", i).Value.ToString)
                    Catch ex As Exception
                    End Try
                    T_TOTAL_SALES_AFTER_RETURNS.Text = CDbl(T_TOTAL_SALES_AFTER_RETURNS.Text) + CDbl(DG(12, i).Value.ToString)
                    ' Tax reads Vat_Amount at column 28, where every part of this union places it.
                    T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + CDbl(DG(28, i).Value.ToString)
                    ' Carat here is the alias from the first SELECT in the union.
                    T_Total_Carat.Text = CDbl(T_Total_Carat.Text) + CDbl(DG("Carat", i).Value.ToString)
                    ' A bad metal-weight cell skips only this row's metal totals. The outer loop
                    ' carries on.
                    Try
                        ' Silver and platinum are read from 21 and 22 here, one place later than
                        ' in the gold-only layout, because Invoice_Text comes before them in this
                        ' layout.
                        If CDbl(DG(8, i).Value.ToString) > 0 Then
                            T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG(14, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                            T_TOTAL_SILVER.Text = CDbl(T_TOTAL_SILVER.Text) + CDbl(DG(21, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                            T_TOTAL_PLATINUM.Text = CDbl(T_TOTAL_PLATINUM.Text) + CDbl(DG(22, i).Value.ToString) * CDbl(DG(8, i).Value.ToString)
                        Else
                            T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG(14, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                            T_TOTAL_SILVER.Text = CDbl(T_TOTAL_SILVER.Text) + CDbl(DG(21, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                            T_TOTAL_PLATINUM.Text = CDbl(T_TOTAL_PLATINUM.Text) + CDbl(DG(22, i).Value.ToString) * CDbl(DG(8, i).Value.ToString) * -1
                        End If
                    Catch ex As Exception
                    End Try
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As Exception
            End Try
            If CB_With_Images.Checked Then
                ' Narrower image column than in the services layout.
                DG.Columns(30).Width = 90
                DirectCast(DG.Columns(30), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
            End If
        End If
        If T_Total_Fixing_Difference.Text = "" Then T_Total_Fixing_Difference.Text = "0"
        ' Margin is sales minus cost plus the gold fixing difference. For example, 10,000 − 6,500
        ' + 200 = 3,700. The fixing box is set to "0" only in the all-categories branch, and an
        ' empty text would make CDbl throw, hence the check above.
        T_Total_Revenue.Text = CDbl(T_Total_Sales.Text) - CDbl(T_Total_Costs.Text) + CDbl(T_Total_Fixing_Difference.Text)

        ' Only sales, gold, costs, after-returns and margin are formatted. Quantity, tax, carat,
        ' silver, platinum and fixing difference keep the plain text from the running sums.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")
        T_TOTAL_SALES_AFTER_RETURNS.Text = Format(T_TOTAL_SALES_AFTER_RETURNS.Text, "Standard")
        T_Total_Revenue.Text = Format(T_Total_Revenue.Text, "Standard")

        P_Details.Visible = True
        Try
            ' The percentage is margin over cost. For example, 3,700 ÷ 6,500 × 100 ≈ 56.92. This
            ' is Double division, so zero cost yields Infinity or NaN rather than an exception.
            ' The Try only absorbs failures to parse the formatted boxes.
            T_Total_Revenue_Percentage.Text = CDbl(T_Total_Revenue.Text) / CDbl(T_Total_Costs.Text) * 100
            T_Total_Revenue_Percentage.Text = Format(T_Total_Revenue_Percentage.Text, "Standard")
        Catch ex As Exception
        End Try
        ' The panel shows cost and margin figures, so it is hidden whenever cost display is off,
        ' after all the totals have been computed.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then P_Details.Visible = False

    End Sub

    Private Sub Add_Sales_Parameters(command As SqlCommand)
        ' The dates are sent as dates, not as text: From at 00:00:00, To at 23:59:59.
        command.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        ' The time 23:59:59 leaves out anything later within that last second, such as 23:59:59.5.
        command.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        If T_Barcode_Filter.Text <> "" Then command.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        If T_External_Ref_Number.Text <> "" Then command.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        ' The value is sent without wildcards, and the SQL wraps it in % on both sides. A % or _
        ' typed by the user still acts as a LIKE wildcard.
        If T_Description_Filter.Text <> "" Then command.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        If CB_Item_Type.Text <> "" Then command.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        If CB_Stock_Type.Text <> "" Then command.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        If CB_Origin.Text <> "" Then command.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        ' One @Warehouse value serves od.Warehouse in sale parts and ord.Warehouse in return
        ' parts.
        If CB_Warehouse.Text <> "" Then command.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        ' One @Source value is compared with o.Source on sale rows and orr.Source on return rows.
        If T_SALES_SOURCE.Text <> "" Then command.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        If T_Employee.Text <> "" Then command.Parameters.AddWithValue("@Employee", T_Employee.Text)
        ' The same number is matched against o.I_ID in sale parts and against ord.Return_Number in
        ' return parts.
        If T_Invoice_Number.Text <> "" Then command.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        If T_REMARKS.Text <> "" Then command.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        If T_Model.Text <> "" Then command.Parameters.AddWithValue("@Model", T_Model.Text)
        If CB_Location.Text <> "" Then command.Parameters.AddWithValue("@Location", CB_Location.Text)
        If CB_Group.Text <> "" Then command.Parameters.AddWithValue("@Group", CB_Group.Text)
        If CB_Collection.Text <> "" Then command.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        ' CT_ID and S_ID are joined to "" so the parameter always carries a string.
        If CB_S_Category.Text <> "" Then command.Parameters.AddWithValue("@CT_ID", "" & CT_ID)
        ' S_ID, like CT_ID, is a form field rather than the combo text. It must have been set from
        ' the supplier selection before this runs.
        If CB_Supplier.Text <> "" Then command.Parameters.AddWithValue("@S_ID", "" & S_ID)
        If CB_Other1.Text <> "" Then command.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        If CB_Other2.Text <> "" Then command.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        If T_Other3.Text <> "" Then command.Parameters.AddWithValue("@Other3", T_Other3.Text)
        If T_Other4.Text <> "" Then command.Parameters.AddWithValue("@Other4", T_Other4.Text)
        If CB_PRICE_RANGE.Text <> "" Then
            ' Price bounds are read from the selected item's From_Value and To_Value fields. A
            ' range must be picked from the list, and typed text alone is not enough.
            command.Parameters.AddWithValue("@Price_From", CB_PRICE_RANGE.SelectedItem("From_Value").ToString)
            command.Parameters.AddWithValue("@Price_To", CB_PRICE_RANGE.SelectedItem("To_Value").ToString)
        End If
    End Sub

End Class
