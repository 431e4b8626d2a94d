' Loads the line items of one sales order, or of one day's sales in report mode, into the
' DG_Details grid, and then recomputes the order totals shown on the form. Load_Order_Items picks
' one of two UNION ALL queries based on Receiver and binds its values through Add_Text_Parameter.
' It then fills the shared dsDetails table and binds a fresh view of it to the grid. Next it hides
' or formats columns according to Frm_Main settings. Finally it walks the rows to sum quantity,
' money, gold 995 and VAT into the total text boxes. The form fields Receiver, Entry_date,
' Sold_Counter, O_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID and Balance_Before must be
' set before the call.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Web
Imports System.Drawing
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Web.HttpUtility
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports FaceSDK.NET
Imports System.Security.Cryptography

Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid and every total from scratch on each call. The shared fields sql, cmd,
    ''' adp, dsDetails, Rows_Count, TQTy and Total_Before_Discount are overwritten, and the final
    ''' query text is kept in Sales_Sql.
    ''' </summary>
    Sub Load_Order_Items()
        ' SqlConnection.Open throws if the connection is already open, so the connection is closed
        ' first to make the Open further down succeed.
        If con.State = ConnectionState.Open Then con.Close()
        ' Report mode selects every line entered on Entry_date. Otherwise the lines are tied to
        ' one order through counter, O_ID, operation day, day order number and shift.
        If Receiver = "Report" Then
            ' This first SELECT fixes the column names for the whole UNION ALL, so later parts
            ' only need to match it by position. PricePerGram is Final_Price / Weight_Gold, for
            ' example 500 / 4 = 125, and 0 when there is no gold weight. [%] is the margin on the
            ' sale, for example final 200 and cost 150 give 25.00. The LBP_RATE_SELL value is
            ' spliced into the text as the multiplier for the two _Equiv columns.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE, od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,
                       (CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                       I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,Image_File_Directory,
                       Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                       ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                       Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                       od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,
                       I.G_Color,I.Remarks,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks,
                       '' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type,
                       '' as Certificate_Number, '' as Dimensions,I.G_Tagged_Weight_Gold, I.Location, SC.Category,I.Collection, I.G_Loss as [Loss]
                       ,I.External_Ref_Number,SC.Tax_On_Net_Profit,I.Shopify_Product_ID, I.Shopify_Variant_ID,od.Default_Discount, od.Color, od.Size
                FROM Order_Details od, Inventory I, Setup_Category SC where SC.ID=Od.CT_ID and   od.Item_Type<> 'Stone' 
                       and  i.inventory_type in ('Purchase Order','Production') 
                       and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date "

            ' Unless the multiple-warehouse setting is "1", the report is limited to lines sold at
            ' Sold_Counter. With "1", every counter for the date is included.
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql & "   and Od.Counter=@Sold_Counter   "
            End If
            ' Stone lines come from Stones_Inventory, which lacks the gold inventory columns, so
            ' '0' and '' literals hold those positions. qty fills the MD_Stones_Qty slot, stone
            ' barcode fills External_Ref_Number, and Clarity, Stone_Color, Cut, certificate fields
            ' and Dimensions get real values here. Dimensions joins length, width and depth with
            ' 'x'.
            sql = sql & " and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, 
                      od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0', od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS,
                     od.Cost_Price, od.Item_Type, od.qty, '0', '0',Invoice_Text,Image_File_Directory,
                     Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                     Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,'','','',Od.Appraisal_Price,'','' ,
                       I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions 
                            ,'0' as [G_Tagged_Weight_Gold],'' ,'','','0',I.Barcode,'0','','',od.Default_Discount, od.Color, od.Size
                From Order_Details od, Stones_Inventory I 
                      Where i.Id = od.Stock_Id and od.Item_Type= 'Stone'   and od.entry_Date=@Entry_Date "

            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql & "  and Od.Counter=@Sold_Counter   "
            End If
            ' This part has the same shape as the first but takes inventory of type Diamond PO or
            ' Gold PO. Its delete_flag test is already in the string, so the optional counter
            ' filter is appended after it.
            sql = sql & "And od.delete_flag='0' Union All select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,  Invoice_text,Image_File_Directory,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%] 
                   ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                    Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995
                    ,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,
                    I.Remarks,Od.Appraisal_Price,I.Appraisal_Details,
                    I.Appraisal_Remarks 
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions
                    ,I.G_Tagged_Weight_Gold , I.Location, SC.Category,I.Collection, I.G_Loss as [Loss],
                    I.External_Ref_Number,SC.Tax_On_Net_Profit,I.Shopify_Product_ID, I.Shopify_Variant_ID,od.Default_Discount, od.Color, od.Size                            
                    FROM Order_Details od, Inventory I , Setup_Category SC where SC.ID=Od.CT_ID and   od.Item_Type<> 'Stone' and 
                    i.inventory_type in ('Diamond PO','Gold PO') and i.Id=od.Stock_Id and od.entry_Date=@Entry_Date  and od.delete_flag='0'   "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql & "  and Od.Counter=@Sold_Counter   "
            End If
            ' Service lines have no inventory row, so nothing is joined. Image_File_Directory is
            ' empty, and a constant varbinary literal keeps the Image_DB column binary across the
            ' union.
            sql = sql & "   Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram], od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
                     od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                      Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,
                      CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',Od.Appraisal_Price,'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number,
                      '' as Dimensions,'0','','' ,'','0','','0','','',od.Default_Discount, od.Color, od.Size                    
                  From Order_Details od  Where 1=1 and od.entry_Date=@Entry_Date "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql = sql & "  and Od.Counter=@Sold_Counter   "
            End If
            ' Only service lines are taken from this last part. Stock lines are already covered by
            ' the three joined parts.
            sql = sql & " And od.delete_flag ='0' and od.Item_Type='Service' "

        Else
            ' Order mode uses the same four sources in a different order: PO/Production,
            ' Diamond/Gold PO, services, then stones. Default_Discount sits after Remarks here
            ' rather than near the end, so the grid's column order differs between the two modes.
            ' The grid code below addresses columns by name, so it works with either. All four
            ' parts always filter by @Counter.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL_PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, 
             I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,Image_File_Directory  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
               ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,
                od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks
                ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                I.G_Tagged_Weight_Gold , I.Location, SC.Category,I.Collection,I.G_Loss as [Loss] ,I.External_Ref_Number,Sc.Tax_On_Net_Profit,I.Shopify_Product_ID, I.Shopify_Variant_ID, od.Color, od.Size
                FROM Order_Details od, Inventory I , Setup_Category SC where SC.ID=Od.CT_ID and od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Purchase Order','Production') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0' Union ALL select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold ,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,   Invoice_Text ,Image_File_Directory,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                 Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                 od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                 I.G_Tagged_Weight_Gold, I.Location, SC.Category,I.Collection,I.G_Loss,I.External_Ref_Number,Sc.Tax_On_Net_Profit,I.Shopify_Product_ID, I.Shopify_Variant_ID, od.Color, od.Size
                                  FROM Order_Details od, Inventory I , Setup_Category SC where SC.ID=Od.CT_ID and    od.Item_Type<> 'Stone' and Od.Counter=@Counter  and  i.inventory_type in ('Diamond PO','Gold PO') and  i.Id=od.Stock_Id and od.O_ID= @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0', od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
              od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',od.Default_Discount,Od.Appraisal_Price,'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, 
               '' as Certificate_Number, '' as Dimensions,'0','','','','0','','0','','', od.Color, od.Size
                              From Order_Details od  Where 1=1 And od.O_ID=  @O_ID  and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Service' and Od.Counter=@Counter 
             Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0' , od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,Image_File_Directory  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB 
                    ,'','','',od.Default_Discount,Od.Appraisal_Price,'',''
               
,I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions,'0' ,'',''  ,'','0'  ,I.Barcode,'0','','', od.Color, od.Size           
               From Order_Details od, Stones_Inventory I Where i.Id = od.Stock_Id And od.O_ID=  @O_ID and Od.Counter=@Counter   and od.Operation_Day =@Operation_Day and od.operation_day_order_id=@Operation_Day_Order_ID and od.Shift_Id=@Shift_ID And od.delete_flag='0' and od.Item_Type='Stone' "
        End If

        ' When grouping by description is not "1", the newest line (highest id) comes first.
        ' Otherwise no ORDER BY is added and row order is left to the server.
        If Frm_Main.Group_Sales_By_Description.Trim <> "1" Then
            sql = sql & " order by od.id desc"
        End If

        Sales_Sql = sql
        ' Fill adds to the rows already in the table, so the table is emptied first to avoid
        ' showing the previous order's lines again.
        dsDetails.Clear()
        ' Every value is sent as NVarChar through Add_Text_Parameter, which leaves SQL Server to
        ' convert it when comparing with the typed columns.
        cmd = New SqlCommand(sql, con)
        If Receiver = "Report" Then
            ' @Sold_Counter is always supplied, even when the multiple-warehouse setting leaves it
            ' out of the text. An unused parameter does not stop the query.
            Add_Text_Parameter(cmd, "@Entry_Date", Entry_date)
            Add_Text_Parameter(cmd, "@Sold_Counter", Sold_Counter)
        Else
            ' The counter comes from Frm_Main and not from a field of this form.
            Add_Text_Parameter(cmd, "@Counter", Frm_Main.Counter)
            Add_Text_Parameter(cmd, "@O_ID", O_ID)
            Add_Text_Parameter(cmd, "@Operation_Day", Operation_Day)
            Add_Text_Parameter(cmd, "@Operation_Day_Order_ID", Operation_Day_Order_ID)
            Add_Text_Parameter(cmd, "@Shift_ID", Shift_ID)
        End If
        adp = New SqlDataAdapter(cmd)

        ' Rows_Count stays 0 if the query below throws before the count is taken.
        Rows_Count = 0

        ' The connection is opened here, so Fill leaves it open, and the explicit Close after Fill
        ' releases it.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dsDetails)
        con.Close()
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG_Details.DataSource = New DataView(dsDetails)

        Try
            ' Failure to find or format this column is swallowed, so loading continues.
            DG_Details.Columns("Percentage").DefaultCellStyle.Format = "N2"
        Catch : End Try

        ' N2 shows two decimals, for example 125 becomes 125.00.
        DG_Details.Columns("PricePerGram").DefaultCellStyle.Format = "N2"

        ' The Shopify identifiers stay in the data for other code but are never shown.
        DG_Details.Columns("Shopify_Product_ID").Visible = False
        DG_Details.Columns("Shopify_Variant_ID").Visible = False

        ' The count comes from the data table, not the grid, so any extra grid row does not count.
        Rows_Count = dsDetails.Rows.Count

        With DG_Details
            ' EditOnEnter puts a cell into edit mode as soon as it becomes current.
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With

        ' Clears the selection the grid puts on the first row after binding. This line needs at
        ' least one row to exist.
        DG_Details.Rows(0).Selected = False

        ' Keys, type codes, image paths and secondary weights are hidden in every mode. The
        ' columns stay in the data for the total loop and for other code.
        DG_Details.Columns("ID").Visible = False
        DG_Details.Columns("stock_ID").Visible = False
        DG_Details.Columns(0).Width = 100
        DG_Details.Columns("Ct_Id").Visible = False
        DG_Details.Columns("Stock_Type").Visible = False
        DG_Details.Columns("Inventory_Type").Visible = False

        DG_Details.Columns("Image_File_Directory").Visible = False

        DG_Details.Columns("Item_Type").Visible = False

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

        ' The money part and the 995 gold weight are shown only when charges are split ("1").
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

        DG_Details.Columns("Location").Visible = False
        DG_Details.Columns("Category").Visible = False
        DG_Details.Columns("Collection").Visible = False
        DG_Details.Columns("Tax_On_Net_Profit").Visible = False

        DG_Details.Columns("Color").Visible = False
        DG_Details.Columns("Size").Visible = False


        ' The gems layout also hides gold weights, pricing breakdown, margin and quantity columns,
        ' and leaves mainly description, final price and stone data.
        If Frm_Main.Gems_Sales_Grid_View = 1 Then
            DG_Details.Columns("Weight_Gold").Visible = False
            DG_Details.Columns("PricePerGram").Visible = False
            DG_Details.Columns("Weight_Silver").Visible = False
            DG_Details.Columns("Weight_OS").Visible = False
            DG_Details.Columns("Item_Type").Visible = False
            DG_Details.Columns("Image_File_Directory").Visible = False
            DG_Details.Columns("%").Visible = False

            DG_Details.Columns("Money_Selling_Price").Visible = False
            DG_Details.Columns("Weight_995").Visible = False
            DG_Details.Columns("Weight_Platinum").Visible = False
            DG_Details.Columns("G_Stock_Type").Visible = False
            DG_Details.Columns("G_Color").Visible = False
            DG_Details.Columns("Appraisal_Price").Visible = False
            DG_Details.Columns("Appraisal_Details").Visible = False
            DG_Details.Columns("Appraisal_Remarks").Visible = False

            DG_Details.Columns("Dimensions").Visible = False
            DG_Details.Columns("G_Tagged_Weight_Gold").Visible = False

            DG_Details.Columns("Location").Visible = False
            DG_Details.Columns("Collection").Visible = False
            DG_Details.Columns("Loss").Visible = False
            DG_Details.Columns("Shopify_Product_ID").Visible = False
            DG_Details.Columns("Shopify_Variant_ID").Visible = False
            DG_Details.Columns("Tax_On_Net_Profit").Visible = False

            DG_Details.Columns("PRICE").Visible = False
            DG_Details.Columns("QTY").Visible = False
            DG_Details.Columns("TOTAL_PRICE").Visible = False
            DG_Details.Columns("Item_Discount").Visible = False
            DG_Details.Columns("Default_Discount").Visible = False

        End If

        ' Cost_Price is visible only when the setting is exactly "ON".
        If Frm_Main.Gen_Show_Cost_Price = "ON" Then
            DG_Details.Columns("Cost_Price").Visible = True
        Else
            DG_Details.Columns("Cost_Price").Visible = False
        End If

        ' The totals are reset before summing, because each call recomputes them from the rows
        ' just loaded.
        T_Price_Secondary.Clear()
        T_Price_TTC.Clear()
        TQTy = "0"
        T_Total.Text = "0"
        T_Total_Gold_995.Text = "0"
        T_Total_Money.Text = "0"

        T_Total_VAT.Text = "0"
        T_Total_TTC.Text = "0"
        Total_Before_Discount = "0"
        ' Any failed conversion inside the loop, such as a DBNull value, ends the loop silently.
        ' Totals then keep whatever was added before that row.
        Try
            Dim i As Integer = 0
            ' The grid and dsDetails are read with the same index i, which relies on the new
            ' unsorted DataView keeping table order. The body runs at least once, and the loop
            ' stops when i equals Rows.Count - 1.
            Do
                ' A line sold at or below cost is highlighted, for example final 150 against cost
                ' 150.
                If CDbl(DG_Details.Item("Final_Price", i).Value.ToString) <= CDbl(DG_Details.Item("Cost_Price", i).Value.ToString) Then

                    DG_Details.Rows(i).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_Details.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If

                ' Removes the line's percentage discount from the money part. For example, 300
                ' with Item_Discount 10 gives 300 - 3 × 10 = 270.
                Dim Money_Charges As String = CDbl(dsDetails.Rows(i)("Money_Selling_Price")) - ((CDbl(dsDetails.Rows(i)("Money_Selling_Price")) * 0.01) * CDbl(dsDetails.Rows(i)("Item_Discount")))
                ' The 995 weight is per unit, so it is multiplied by QTY. For example, 2.5 g × 2
                ' adds 5.
                T_Total_Gold_995.Text = CDbl(T_Total_Gold_995.Text) + CDbl(dsDetails.Rows(i)("Weight_995") * CDbl(DG_Details.Item("QTY", i).Value.ToString))
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(Money_Charges)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(dsDetails.Rows(i)("VAT_Amount"))

                ' T_Total sums prices after discount, and Total_Before_Discount sums TOTAL_PRICE
                ' before discount.
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details.Item("Final_Price", i).Value.ToString)
                Total_Before_Discount = CDbl(Total_Before_Discount) + CDbl(DG_Details.Item("TOTAL_PRICE", i).Value.ToString)

                TQTy = CDbl(TQTy) + CDbl(DG_Details.Item("QTY", i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Details.Rows.Count - 1

        Catch : End Try

        ' An empty balance counts as zero so that CDbl below does not fail.
        If Balance_Before = "" Then Balance_Before = "0"
        T_NEW_TOTAL.Text = Total_Before_Discount

        ' The amount still owed is the earlier balance plus this order, for example 100 + 250 =
        ' 350.
        T_Remaining.Text = CDbl(Balance_Before) + CDbl(T_Total.Text)

        Try
            ' The cast throws if Image_DB did not become an image column, and the Try skips the
            ' layout change in that case.
            CType(DG_Details.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        Catch : End Try

        ' TQTy is a String here, so + joins it to the label text.
        L_Total_Qty.Text = "TOTAL QTY: " + TQTy
        ' The certificate fields are prefilled with the client's name and mobile number.
        T_Name_Certificate.Text = T_Client_Name.Text
        T_Mobile_Certificate.Text = Mobile

        ' In report mode the main grid is locked while the day's lines are shown.
        If Receiver = "Report" Then DG_Main.Enabled = False

        ' The grid is shown only when it has more than one row.
        If DG_Details.RowCount > 1 Then
            DG_Details.Visible = True
        Else
            DG_Details.Visible = False
        End If

        ' With split charges the total becomes the money part alone. For example, money 270 plus
        ' VAT 15 gives TTC 285, and the 995 gold total is displayed beside it. Without split
        ' charges TTC is Final_Price total plus VAT.
        If CB_Split_Charges.Checked = True Then
            T_Total.Text = T_Total_Money.Text
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            L_Total_Gold_995.Visible = True
            T_Total_Gold_995.Visible = True
        Else
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            L_Total_Gold_995.Visible = False
            T_Total_Gold_995.Visible = False

        End If

        ' Keyboard focus returns to T_S_Barcode after loading.
        T_S_Barcode.Focus()
    End Sub

    ''' <summary>
    ''' Adds a parameter typed as NVarChar. Nothing becomes an empty string, and any other value is
    ''' converted with CStr, so callers may pass numbers or strings.
    ''' </summary>
    Private Shared Sub Add_Text_Parameter(command As SqlCommand, name As String, value As Object)
        command.Parameters.Add(name, SqlDbType.NVarChar).Value = If(value Is Nothing, String.Empty, CStr(value))
    End Sub
End Class
