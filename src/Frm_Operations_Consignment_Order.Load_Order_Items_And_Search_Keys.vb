' Loads the line items of one consignment order into the DG_Details grid and handles the key
' filters and category lookup on the form's search fields. Load_Order_Items builds one UNION ALL
' query over gold or general inventory, stone inventory and service lines. It chooses between a
' date-and-counter "Report" filter and a filter keyed on the full order identity, fills dsDetails,
' then hides columns and sums quantity, price, VAT, money and 995-gold totals into the total
' boxes. The query text, dsDetails, con, cmd and adp are form-level state shared across these
' methods, so each method reopens and closes the same connection itself.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web.UI.WebControls
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports AForge
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports Newtonsoft.Json
Imports System.ComponentModel
Imports RestSharp
Imports System.ServiceProcess
Imports System.Security.Permissions

Partial Public Class Frm_Operations_Consignment_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds the item grid and every total from scratch. Because the grid is read afterwards
    ''' both by column name and by position, the SELECT lists in all UNION branches must keep the
    ''' same column count and order.
    ''' </summary>
    Public Sub Load_Order_Items()

        ' Report mode selects lines by entry date, plus counter where that setting applies. The
        ' other mode selects one specific order by O_ID, operation day, day order ID, shift and
        ' counter.
        If Receiver = "Report" Then

            ' In a UNION ALL, the first SELECT fixes the result's column names. Only this report
            ' branch names the margin column [Percentage]. The margin is (final - cost) / final *
            ' 100 rounded to 2 places, so final 200 and cost 150 give 25.00. A final price of
            ' '0.00' yields '0', which avoids division by zero.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE, od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                       I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,'' as [Image_File_Directory],
                       Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [Percentage]
                       ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                       Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                       od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,
                       I.G_Color,I.Remarks,'' as [Appraisal_Price],I.Appraisal_Details,I.Appraisal_Remarks,
                       '' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                       I.G_Tagged_Weight_Gold,i.location as [location],I.Shopify_Variant_ID,I.Shopify_Product_ID, od.Color, od.Size
                FROM Consignment_Details od, Inventory I where   od.Item_Type<> 'Stone' and  i.inventory_type in ('Purchase Order','Production') 
                       and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date "
            ' Unless the multiple-warehouses setting is exactly "1", the results are narrowed to
            ' the selling counter. The same test decides below whether @Sold_Counter is added, so
            ' the two checks must change together.
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "   and Od.Counter=@Sold_Counter   "
            End If
            ' Stone lines come from Stones_Inventory. Gold-only columns are filled with '0' or ''
            ' placeholders, and the stone quantity sits in the MD_Stones_Qty slot. Stone grading
            ' fields and the dimensions string, such as "5x4x3", fill the columns that the
            ' inventory branches leave blank.
            sql = sql + " and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, 
                      od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS,
                     od.Cost_Price, od.Item_Type, od.qty, '0', '0',Invoice_Text,'' as [Image_File_Directory],
                     Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                     Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,'','','','' as [Appraisal_Price],'','' ,
                       I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions ,'0' as [G_Tagged_Weight_Gold],'','','', od.Color, od.Size
                From Consignment_Details od, Stones_Inventory I 
                      Where i.Id = od.Stock_Id and od.Item_Type= 'Stone'   and od.entry_Date=@Entry_Date "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sold_Counter   "
            End If
            ' This part is the same as the first inventory branch except that it matches 'Diamond
            ' PO' and 'Gold PO' inventory types. Here the delete-flag test comes before the
            ' optional counter filter instead of after it.
            sql = sql & "And od.delete_flag='0' Union All select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,  Invoice_text,'' as [Image_File_Directory],Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%] 
                   ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                    Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995
                    ,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,'' as [Appraisal_Price],I.Appraisal_Details,
                    I.Appraisal_Remarks 
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                    I.G_Tagged_Weight_Gold ,i.location,I.Shopify_Variant_ID,I.Shopify_Product_ID, od.Color, od.Size                             
                    FROM Consignment_Details od, Inventory I where  od.Item_Type<> 'Stone' and 
                    i.inventory_type in ('Diamond PO','Gold PO') and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date  and od.delete_flag='0'   "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sold_Counter   "
            End If
            ' Service lines have no inventory row to join, so every inventory column is a literal.
            ' The image column is a fixed varbinary constant, which keeps the column type
            ' compatible with Image_DB in the other branches.
            sql = sql + "   Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
                     od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                      Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,
                      CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','','' as [Appraisal_Price],'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,'0' ,'','','', od.Color, od.Size
                                            From Consignment_Details od  Where 1=1 and od.entry_Date=@Entry_Date "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql + "  and Od.Counter=@Sold_Counter   "
            End If
            ' This closes the service branch: only undeleted lines whose Item_Type is 'Service'
            ' are taken.
            sql = sql + " And od.delete_flag ='0' and od.Item_Type='Service' "
        Else

            ' In order mode, the first SELECT aliases the margin column as [%] rather than
            ' [Percentage]. It also adds od.Default_Discount after Remarks in every branch, so the
            ' column set differs slightly from report mode.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL_PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, 
             I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,'' as [Image_File_Directory]  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
               ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,
                od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,'' as [Appraisal_Price],I.Appraisal_Details,I.Appraisal_Remarks
                ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                I.G_Tagged_Weight_Gold ,i.location,I.Shopify_Variant_ID,I.Shopify_Product_ID, od.Color, od.Size
                FROM Consignment_Details od, Inventory I where  od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Purchase Order','Production') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0' Union ALl select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,   Invoice_Text ,'' as [Image_File_Directory],Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                 Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                 od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,'' as [Appraisal_Price],I.Appraisal_Details,I.Appraisal_Remarks
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                 I.G_Tagged_Weight_Gold ,i.location,I.Shopify_Variant_ID,I.Shopify_Product_ID, od.Color, od.Size
                                  FROM Consignment_Details od, Inventory I where   od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Diamond PO','Gold PO') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
              od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',od.Default_Discount,'' as [Appraisal_Price],'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,'0','','','', od.Color, od.Size
                              From Consignment_Details od  Where 1=1 And od.O_ID=  @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Service' and Od.Counter=@Counter 
             Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold, od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,'' as [Image_File_Directory]  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB ,'','','',od.Default_Discount,'' as [Appraisal_Price],'',''
               
,I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions,'0','','','', od.Color, od.Size                    
               From Consignment_Details od, Stones_Inventory I Where i.Id = od.Stock_Id And od.O_ID=  @O_ID and Od.Counter=@Counter   and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Stone' "
        End If

        ' Unless grouping by description is set to "1", the whole union is sorted newest line
        ' first. Otherwise no ORDER BY is added, and the row order is whatever the server returns.
        If Frm_Main.Group_Sales_By_Description.Trim <> "1" Then
            sql = sql & " order by od.id desc"
        End If

        ' The final query text is kept in the form-level sales_Sql field.
        sales_Sql = sql

        ' The table is cleared before filling so that rows from a previously loaded order do not
        ' pile up.
        dsDetails.Clear()

        cmd = New SqlCommand(sql, con)
        ' Parameters are added under the same conditions as the SQL fragments that reference them.
        ' A placeholder in the text with no matching parameter makes the command fail.
        If Receiver = "Report" Then
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_date)
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                cmd.Parameters.AddWithValue("@Sold_Counter", Sold_Counter)
            End If
        Else
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
            cmd.Parameters.AddWithValue("@O_ID", O_ID)
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Operation_Day_Order_ID)
            cmd.Parameters.AddWithValue("@Shift_ID", Shift_ID)
        End If
        adp = New SqlDataAdapter(cmd)

        ' Rows_Count is reset before the query and set to the real count only after a successful
        ' fill.
        Rows_Count = 0
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill leaves an already open connection open, so the explicit Close after it is needed
        ' before the next method opens con again.
        adp.Fill(dsDetails)
        con.Close()

        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG_Details.DataSource = New DataView(dsDetails)

        ' The lookup for "Percentage" only finds a column when the report branch supplied that
        ' alias. In order mode the column is named "%", and the Catch simply skips the N2 format.
        Try
            DG_Details.Columns("Percentage").DefaultCellStyle.Format = "N2"
        Catch ex As Exception

        End Try
        Rows_Count = dsDetails.Rows.Count
        ' Columns hidden or read by number (1, 2, 10 to 12, 19, 24, and later 6, 9, 18 and 34)
        ' depend on position. Adding, removing or reordering a SELECT column or a grid column
        ' shifts what each number points at.
        With DG_Details
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
            ' This clears the default first-row highlight. It assumes the grid has at least one
            ' row.
            DG_Details.Rows(0).Selected = False

            DG_Details.Columns(1).Visible = False
            DG_Details.Columns(2).Visible = False
            DG_Details.Columns(0).Width = 100
            DG_Details.Columns("Shopify_Product_ID").Visible = False
            DG_Details.Columns("Shopify_Variant_ID").Visible = False
            DG_Details.Columns(10).Visible = False
            DG_Details.Columns(11).Visible = False
            DG_Details.Columns(12).Visible = False
            DG_Details.Columns(19).Visible = False

            DG_Details.Columns(24).Visible = False

            DG_Details.Columns("Ct_Id").Visible = False
            DG_Details.Columns("Stock_Type").Visible = False
            DG_Details.Columns("Inventory_Type").Visible = False
            DG_Details.Columns("Weight_Silver").Visible = False
            DG_Details.Columns("Weight_Diamond_B").Visible = False
            DG_Details.Columns("Weight_OS").Visible = False
            DG_Details.Columns("Item_Type").Visible = False
            DG_Details.Columns("OD_Stones_Qty").Visible = False
            DG_Details.Columns("CS_Stones_Qty").Visible = False
            DG_Details.Columns("Image_File_Directory").Visible = False
            DG_Details.Columns("Weight_Platinum").Visible = False
            DG_Details.Columns("G_Stock_Type").Visible = False
            DG_Details.Columns("G_Color").Visible = False
            DG_Details.Columns("Remarks").Visible = False
            DG_Details.Columns("Appraisal_Price").Visible = False
            DG_Details.Columns("Appraisal_Details").Visible = False
            DG_Details.Columns("Appraisal_Remarks").Visible = False
            DG_Details.Columns("Final_Price_Equiv").Visible = False

            ' The money-selling-price and 995-weight columns are shown only when the split-charges
            ' setting is "1".
            If Frm_Main.Split_Charges <> "1" Then
                DG_Details.Columns("Money_Selling_Price").Visible = False
                DG_Details.Columns("Weight_995").Visible = False
            End If
            DG_Details.Columns("Cut").Visible = False
            DG_Details.Columns("Clarity").Visible = False
            DG_Details.Columns("Stone_Color").Visible = False
            DG_Details.Columns("Certificate_Type").Visible = False
            DG_Details.Columns("Certificate_Number").Visible = False
            DG_Details.Columns("Dimensions").Visible = False
            DG_Details.Columns("G_Tagged_Weight_Gold").Visible = False
            DG_Details.Columns("location").Visible = False
            DG_Details.Columns("Color").Visible = False
            DG_Details.Columns("Size").Visible = False

            ' For one specific business name, the price, quantity, total and discount columns are
            ' hidden. Totals are still computed from them below.
            If Frm_Main.Business_Name = "MineVia" Then
                DG_Details.Columns("PRICE").Visible = False
                DG_Details.Columns("QTY").Visible = False
                DG_Details.Columns("TOTAL_PRICE").Visible = False
                DG_Details.Columns("Item_Discount").Visible = False
            End If

            ' Cost is shown only when the cost-display setting is exactly "ON". Any other value,
            ' including an empty one, hides it.
            If Frm_Main.Gen_Show_Cost_Price = "ON" Then
                DG_Details.Columns("Cost_Price").Visible = True
            Else
                DG_Details.Columns("Cost_Price").Visible = False
            End If
        End With

        ' All totals are reset before the summing loop. Otherwise values from a previously loaded
        ' order would carry over.
        TQTy = "0"
        T_Total.Text = "0"
        T_Total_Gold_995.Text = "0"
        T_Total_Money.Text = "0"
        T_Total_VAT.Text = "0"
        T_Total_TTC.Text = "0"
        Total_Before_Discount = "0"
        Dim y As Integer
        Try
            y = 0
            ' The loop starts at row 0 and stops once y reaches Rows.Count - 1, so the last grid
            ' row is not summed. Any row whose value cannot be converted throws, and the empty
            ' Catch then keeps only the partial totals gathered up to that row.
            Do
                ' The row is shaded red when the value in column 9 is not above the value in
                ' column 18. For example, 100 against 120 is shaded, and so is 120 against 120.
                If CDbl(DG_Details.Item(9, y).Value.ToString) <= CDbl(DG_Details.Item(18, y).Value.ToString) Then
                    DG_Details.Rows(y).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_Details.Rows(y).DefaultCellStyle.ForeColor = Color.Black
                End If

                ' Money net of the line discount is price minus price * 1% * discount. A price of
                ' 500 with a discount of 10 gives 450.
                Dim Total_Money_PS As String = CStr(CDbl(dsDetails.Rows(y).Item("Money_Selling_Price")) - (CDbl(dsDetails.Rows(y).Item("Money_Selling_Price")) * 0.01 * CDbl(dsDetails.Rows(y).Item("Item_Discount"))))

                ' The 995-gold total adds Weight_995 times the quantity in column 6. A weight of
                ' 2.5 with a quantity of 2 adds 5.
                T_Total_Gold_995.Text = CDbl(T_Total_Gold_995.Text) + CDbl(dsDetails.Rows(y).Item("Weight_995") * CDbl(DG_Details.Item(6, y).Value.ToString))
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(Total_Money_PS)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(dsDetails.Rows(y).Item("VAT_Amount"))
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details.Item(9, y).Value.ToString)
                ' TOTAL_PRICE is found by name, which works because both first SELECTs name that
                ' column TOTAL_PRICE.
                Total_Before_Discount = CDbl(Total_Before_Discount) + CDbl(DG_Details.Item("TOTAL_PRICE", y).Value.ToString)
                TQTy = CDbl(TQTy) + CDbl(DG_Details.Item(6, y).Value.ToString)
                y = y + 1
            Loop Until y = DG_Details.Rows.Count - 1
        Catch

        End Try

        ' An empty previous balance becomes "0" so that CDbl below does not throw on an empty
        ' string.
        If Balance_Before = "" Then
            Balance_Before = "0"
        End If

        ' The remaining amount is the previous balance plus the order total. For example, 300 +
        ' 450 gives 750.
        T_Remaining.Text = CDbl(Balance_Before) + CDbl(T_Total.Text)

        Try
            ' Position 34 is cast to an image column and stretched. If that column is not an image
            ' column the cast throws, and the Catch leaves the layout unchanged.
            CType(DG_Details.Columns(34), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        Catch

        End Try

        L_Total_Qty.Text = "TOTAL QTY: " & TQTy
        T_Name_Certificate.Text = T_Client_Name.Text
        T_Mobile_Certificate.Text = Mobile
        ' In report mode the main grid is disabled, so a different order cannot be picked while
        ' viewing a day's report.
        If Receiver = "Report" Then
            DG_Main.Enabled = False
        End If

        ' The grid is shown only when it holds more than one row.
        If DG_Details.RowCount > 1 Then
            DG_Details.Visible = True
        Else
            DG_Details.Visible = False
        End If


        ' With split charges checked, the displayed total is replaced by the discounted money
        ' total. VAT is then added to give the TTC total, for example 450 + 45 = 495. Otherwise
        ' TTC is the grid total plus VAT.
        If CB_Split_Charges.Checked Then
            T_Total.Text = T_Total_Money.Text
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            T_Total_Gold_995.Visible = True
        Else
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            T_Total_Gold_995.Visible = False
        End If

        T_S_Barcode.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the ID of the chosen category name through the hidden DG_DROP grid and stores it in
    ''' CT_ID. When no undeleted category matches, reading cell (0, 0) throws and CT_ID keeps its
    ''' old value.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "


            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT_Category As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_Category)
            con.Close()

            DG_DROP.DataSource = DT_Category
            CT_ID = DG_DROP(0, 0).Value.ToString

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Blocks the single-quote character in the category box and lets every other key through.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Lets only Backspace through, so text can be deleted but not typed.
    ''' </summary>
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the barcode box. It blocks the single quote, and Enter starts the same search as the
    ''' search button, passing Nothing for both event arguments.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' The Enter key's code equals the carriage-return character, which is how this comparison
        ' detects Enter.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Discards every keystroke, so the stock type can be changed only by picking from the list.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()

    End Sub

    ''' <summary>
    ''' Accepts only numeric characters and Backspace. A decimal point is blocked, so only whole
    ''' quantities can be typed.
    ''' </summary>
    Private Sub T_Gold_Qty_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks the single-quote character in the set number box.
    ''' </summary>
    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub


End Class
