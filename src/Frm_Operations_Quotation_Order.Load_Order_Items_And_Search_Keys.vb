' Loads the line items of a quotation into DG_Details and works out the totals shown beside the
' grid. It also holds the search-box key handlers and the category lookup. Load_Order_Items builds
' one UNION ALL query as text over Quotation_Details, joined to Inventory or Stones_Inventory,
' plus service lines. It fills dsDetails, binds it, hides columns, then adds up quantity, money,
' VAT and gold totals into the form's text boxes. All methods share the form fields sql, cmd, adp
' and con, and each query opens con and closes it again.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DPFP
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports QRCoder
Imports System.ComponentModel.DataAnnotations
Imports BCrypt.Net


Partial Public Class Frm_Operations_Quotation_Order
    Inherits Form

    ''' <summary>
    ''' Receiver "Report" filters by Entry_date, and by Sold_Counter unless multiple warehouses are
    ''' allowed. Any other value filters by O_ID, Operation_Day, operation_day_order_id, Shift_ID
    ''' and Frm_Main.Counter. The final query text is kept in Sales_Sql.
    ''' </summary>
    Sub Load_Order_Items()
        If Receiver = "Report" Then
            ' The report query has four parts joined by UNION ALL: Purchase Order and Production
            ' items, stones, Diamond PO and Gold PO items, and services. Every part must give the
            ' same number of columns in the same order. Result column names come from this first
            ' SELECT, which is why Percentage and PricePerGram exist under those names here.
            ' PricePerGram is 0 when Weight_Gold is 0, so a price of 500 over 10 g gives 50.
            ' Percentage is the margin, so a final price of 100 with cost 60 gives 40.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE, od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,
                       (CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                       I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,Image_File_Directory,
                       Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [Percentage]
                       ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                       Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                       od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,
                       I.Remarks,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks,
                       '' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type,
                       '' as Certificate_Number, '' as Dimensions,I.G_Tagged_Weight_Gold, od.color, od.size
                FROM Quotation_Details od, Inventory I where   od.Item_Type<> 'Stone' 
                       and  i.inventory_type in ('Purchase Order','Production') 
                       and i.Id=od.Stock_Id and od.entry_Date='" & Entry_date & "' "

            ' The counter filter is added after each part separately, because a WHERE clause binds
            ' only to its own SELECT in a union.
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql += "   and Od.Counter='" & Sold_Counter & "'   "
            End If
            ' Stones have no gold or stone-count fields, so '0' fills those positions and od.qty
            ' takes the MD_Stones_Qty slot. Dimensions is built as length x width x depth.
            sql += " and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, 
                      od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0', od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS,
                     od.Cost_Price, od.Item_Type, od.qty, '0', '0',Invoice_Text,Image_File_Directory,
                     Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                     Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,'','','',Od.Appraisal_Price,'','' ,
                       I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions ,'0' as [G_Tagged_Weight_Gold], od.color, od.size
                From Quotation_Details od, Stones_Inventory I 
                      Where i.Id = od.Stock_Id and od.Item_Type= 'Stone'   and od.entry_Date='" & Entry_date & "'"
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql += "  and Od.Counter='" & Sold_Counter & "'   "
            End If
            sql += "And od.delete_flag='0' Union All select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,  Invoice_text,Image_File_Directory,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%] 
                   ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                    Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995
                    ,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,Od.Appraisal_Price,I.Appraisal_Details,
                    I.Appraisal_Remarks 
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions
                    ,I.G_Tagged_Weight_Gold , od.color, od.size
                             
                    FROM Quotation_Details od, Inventory I where  od.Item_Type<> 'Stone' and 
                    i.inventory_type in ('Diamond PO','Gold PO') and i.Id=od.Stock_Id and od.entry_Date='" & Entry_date & "'  and od.delete_flag='0'   "
            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql += "  and Od.Counter='" & Sold_Counter & "'   "
            End If
            ' Services join no inventory table. A fixed binary literal fills the Image_DB
            ' position, so that column keeps a binary type across the union.
            sql += "   Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram], od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
                     od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                     ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                      Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                     od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,
                      CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',Od.Appraisal_Price,'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,'0' , od.color, od.size
                      
                                            From Quotation_Details od  Where 1=1 and od.entry_Date='" & Entry_date & "' "

            If Frm_Main.Invoice_Contain_Multiple_Warehouses <> "1" Then
                sql += "  and Od.Counter='" & Sold_Counter & "'   "
            End If
            sql += " And od.delete_flag ='0' and od.Item_Type='Service' "


        Else


            ' The non-report query names the margin column [%] in its first SELECT, so the grid
            ' has no Percentage column in this mode. It also adds od.Default_Discount after
            ' Remarks, so column positions after that point differ from the report query.
            sql = " select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL_PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,I.MD_Stones_Qty, 
             I.OD_Stones_Qty, I.CS_Stones_Qty,Invoice_Text,Image_File_Directory  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
               ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,
                od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks
                ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                I.G_Tagged_Weight_Gold , od.color, od.size
                FROM Quotation_Details od, Inventory I where  od.Item_Type<> 'Stone' and Od.Counter='" & Frm_Main.Counter & "'  and  i.inventory_type in ('Purchase Order','Production') and  i.Id=od.Stock_Id and od.O_ID= '" & O_ID & "' " & " and od.Operation_Day ='" & Operation_Day & "' and od.operation_day_order_id='" & Operation_Day_Order_ID & "' and od.Shift_Id='" & Shift_ID & "' and od.delete_flag='0'" & " Union ALl select od.ID,od.stock_ID,od.Barcode,od.Description,od.PRICE ,od.QTY,od.TOTAL_PRICE as [TOTAL PRICE], od.Item_Discount,od.Final_Price, od.Ct_Id,od.Stock_Type,od.Inventory_Type, od.Weight_Gold ,(CASE WHEN od.Weight_Gold = 0 THEN 0 ELSE od.Final_Price / od.Weight_Gold END) as  [PricePerGram],od.Weight_Silver, od.Weight_Diamond_A,od.Weight_Diamond_B,od.Weight_OS,od.Cost_Price,od.Item_Type,
                I.MD_Stones_Qty, I.OD_Stones_Qty, I.CS_Stones_Qty,   Invoice_Text ,Image_File_Directory,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
                ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
                 Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
                 od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB,I.G_Stock_Type,I.G_Color,I.Remarks,od.Default_Discount,Od.Appraisal_Price,I.Appraisal_Details,I.Appraisal_Remarks
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,
                 I.G_Tagged_Weight_Gold , od.color, od.size
                                  FROM Quotation_Details od, Inventory I where   od.Item_Type<> 'Stone' and Od.Counter='" & Frm_Main.Counter & "'  and  i.inventory_type in ('Diamond PO','Gold PO') and  i.Id=od.Stock_Id and od.O_ID= '" & O_ID & "' " & " and od.Operation_Day ='" & Operation_Day & "' and od.operation_day_order_id='" & Operation_Day_Order_ID & "' and od.Shift_Id='" & Shift_ID & "' and od.delete_flag='0'  Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0', od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,''  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,
              od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)),'','','',od.Default_Discount,Od.Appraisal_Price,'',''
                 ,'' as [Clarity],'' as [Stone_Color],'' as [Cut],'' as Certificate_Type, '' as Certificate_Number, '' as Dimensions,'0' , od.color, od.size
                              From Quotation_Details od  Where 1=1 And od.O_ID=  '" & O_ID & "' " & " and od.Operation_Day ='" & Operation_Day & "' and od.operation_day_order_id='" & Operation_Day_Order_ID & "' and od.Shift_Id='" & Shift_ID & "' And od.delete_flag='0' and od.Item_Type='Service' and Od.Counter='" & Frm_Main.Counter & "' 
             Union all Select od.ID, od.stock_ID, od.Barcode, od.Description, od.PRICE, od.QTY, od.TOTAL_PRICE As [TOTAL PRICE],     od.Item_Discount, od.Final_Price,    od.Ct_Id, od.Stock_Type, od.Inventory_Type,   od.Weight_Gold,'0' , od.Weight_Silver, od.Weight_Diamond_A, od.Weight_Diamond_B, od.Weight_OS, od.Cost_Price, 
              od.Item_Type, od.qty, '0', '0',Invoice_Text,Image_File_Directory  ,Case Final_Price when '0.00' then '0' Else round(((final_price-cost_price) /(final_price))*100,2) End  as [%]
              ,Unit_Price,Unit_Price * " & Frm_Main.LBP_RATE_SELL & " as [Unit_Price_Equiv],
               Final_Price * " & Frm_Main.LBP_RATE_SELL & " as [Final_Price_Equiv],Money_Selling_Price,Weight_995,od.Weight_Platinum,od.VAT_Percentage,od.VAT_Amount,I.Image_DB ,'','','',od.Default_Discount,Od.Appraisal_Price,'',''
               
,I.Clarity,I.Color as [Stone_Color],i.Cut as [Cut],I.Certificate_Type as Certificate_Type, I.Certificate_Number as Certificate_Number,
                     Dimension_Length + 'x' + Dimension_Width+ 'x'+ Dimension_Depth as Dimensions,'0'  , od.color, od.size                  

               From Quotation_Details od, Stones_Inventory I Where i.Id = od.Stock_Id And od.O_ID=  '" & O_ID & "' and Od.Counter='" & Frm_Main.Counter & "'  " & " and od.Operation_Day ='" & Operation_Day & "' and od.operation_day_order_id='" & Operation_Day_Order_ID & "' and od.Shift_Id='" & Shift_ID & "' And od.delete_flag='0' and od.Item_Type='Stone' "
        End If

        ' ORDER BY is added after the last union part, so it sorts the whole combined result,
        ' newest id first, unless sales are grouped by description.
        If Frm_Main.Group_Sales_By_Description.Trim <> "1" Then
            sql += " order by od.id desc"
        End If
        Sales_Sql = sql

        ' The table is cleared before Fill, so rows from an earlier load are not added to.
        dsDetails.Clear()
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        ' If the query throws, Finally still closes con and the exception goes up to the caller,
        ' leaving Rows_Count at 0.
        Rows_Count = 0
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dsDetails)
        Finally
            con.Close()
        End Try
        ' A view of its own each time: Mono's grid does not follow a bound table that is cleared and refilled.
        DG_Details.DataSource = New DataView(dsDetails)
        ' Percentage exists only in the report query. Otherwise the column lookup returns Nothing
        ' and the empty catch swallows the error.
        Try
            DG_Details.Columns("Percentage").DefaultCellStyle.Format = "N2"
        Catch ex As Exception

        End Try
        ' PricePerGram is named in the first SELECT of both queries, so this lookup needs no
        ' guard.
        DG_Details.Columns("PricePerGram").DefaultCellStyle.Format = "N2"
        Rows_Count = dsDetails.Rows.Count
        With DG_Details
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        ' Rows(0) needs at least one grid row to exist.
        DG_Details.Rows(0).Selected = False
        ' Positional indexes depend on the grid's column order, while the lines below hide columns
        ' by name.
        DG_Details.Columns(1).Visible = False
        DG_Details.Columns(2).Visible = False
        DG_Details.Columns(0).Width = 100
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
        ' Money_Selling_Price and Weight_995 stay visible only when the Split_Charges setting is
        ' "1".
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
        DG_Details.Columns("color").Visible = False
        DG_Details.Columns("size").Visible = False
        ' For one business name, the price, quantity, total and discount columns are hidden.
        If Frm_Main.Business_Name = "Northwind Jewelry" Then
            DG_Details.Columns("PRICE").Visible = False
            DG_Details.Columns("QTY").Visible = False
            DG_Details.Columns("TOTAL_PRICE").Visible = False
            DG_Details.Columns("Item_Discount").Visible = False
        End If
        ' Cost is shown only for the exact value "ON". Every other value hides it.
        If Frm_Main.Gen_Show_Cost_Price = "ON" Then
            DG_Details.Columns("Cost_Price").Visible = True
        Else
            DG_Details.Columns("Cost_Price").Visible = False
        End If

        ' Every total is reset as text before the loop, because each one is rebuilt by converting
        ' the current text back to Double.
        TQTy = "0"
        T_Total.Text = "0"
        T_Total_Gold_995.Text = "0"
        T_Total_Money.Text = "0"
        T_Total_VAT.Text = "0"
        T_Total_TTC.Text = "0"
        Total_Before_Discount = "0"
        Try
            Dim I As Integer = 0
            Dim price As String
            Do
                ' Rows whose grid column 9 value is at or below Cost_Price are painted IndianRed.
                If CDbl(DG_Details(9, I).Value.ToString) <= CDbl(DG_Details("Cost_Price", I).Value.ToString) Then
                    DG_Details.Rows(I).DefaultCellStyle.BackColor = Color.IndianRed
                    DG_Details.Rows(I).DefaultCellStyle.ForeColor = Color.Black
                End If
                ' Item_Discount is a percentage. For example, a money price of 200 with discount
                ' 10 gives 200 - 200 * 0.01 * 10 = 180.
                price = CDbl(dsDetails.Rows(I)("Money_Selling_Price")) - (CDbl(dsDetails.Rows(I)("Money_Selling_Price")) * 0.01 * CDbl(dsDetails.Rows(I)("Item_Discount")))
                ' The 995 gold total adds Weight_995 times the value in grid column 6 for each
                ' row.
                T_Total_Gold_995.Text = CDbl(T_Total_Gold_995.Text) + CDbl(dsDetails.Rows(I)("Weight_995") * CDbl(DG_Details(6, I).Value.ToString))
                T_Total_Money.Text = CDbl(T_Total_Money.Text) + CDbl(price)
                T_Total_VAT.Text = CDbl(T_Total_VAT.Text) + CDbl(dsDetails.Rows(I)("VAT_Amount"))
                ' T_Total adds grid column 9, and Total_Before_Discount adds TOTAL_PRICE, so their
                ' difference is the discount given.
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG_Details(9, I).Value.ToString)
                Total_Before_Discount = CDbl(Total_Before_Discount) + CDbl(DG_Details("TOTAL_PRICE", I).Value.ToString)
                TQTy = CDbl(TQTy) + CDbl(DG_Details(6, I).Value.ToString)
                I += 1
            Loop Until I = DG_Details.Rows.Count - 1
        Catch
        End Try


        ' An empty Balance_Before is set to "0" so that CDbl below does not throw.
        If Balance_Before = "" Then
            Balance_Before = "0"
        End If


        T_NEW_TOTAL.Text = Total_Before_Discount

        ' For example, a balance of 50 plus a total of 120 gives a remaining amount of 170.
        T_Remaining.Text = CDbl(Balance_Before) + CDbl(T_Total.Text)
        Try
            ' Column 34 is Image_DB in both queries. The cast throws, and is ignored, if that
            ' column is not an image column.
            CType(Me.DG_Details.Columns(34), DataGridViewImageColumn).ImageLayout = _
            DataGridViewImageCellLayout.Stretch
        Catch
        End Try

        L_Total_Qty.Text = "TOTAL QTY: " + TQTy

        If Receiver = "Report" Then
            DG_Main.Enabled = False
        End If

        ' The grid is shown only when it has two or more rows.
        If DG_Details.RowCount > 1 Then
            DG_Details.Visible = True
        Else
            DG_Details.Visible = False
        End If

        ' With split charges on, the money total replaces T_Total before VAT is added. For
        ' example, VAT 15 plus total 100 gives TTC 115. The 995 gold total is shown only in this
        ' mode.
        If CB_Split_Charges.Checked Then
            T_Total.Text = T_Total_Money.Text
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            L_Total_Gold_995.Visible = True
            T_Total_Gold_995.Visible = True
        Else
            T_Total_TTC.Text = CDbl(T_Total_VAT.Text) + CDbl(T_Total.Text)
            L_Total_Gold_995.Visible = False
            T_Total_Gold_995.Visible = False
        End If


        T_S_Barcode.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the category ID with a parameterized query and binds it to DG_DROP, then copies the
    ''' first cell into CT_ID. If nothing matches, DG_DROP(0, 0) throws, the catch swallows it, and
    ''' CT_ID keeps its earlier value.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_DROP.DataSource = DT
            CT_ID = DG_DROP(0, 0).Value.ToString
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Code 39 is the apostrophe. It is swallowed, and every other key passes.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Only Backspace (code 8) is let through, so the box can be cleared but not typed into. No
    ''' Handles clause wires this handler here.
    ''' </summary>
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not (Asc(e.KeyChar) = 8) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' The apostrophe is blocked the same way as in the category box. Enter (code 13) also runs the
    ''' search, with Nothing passed for sender and event args.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Barcode.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

        ' Enter is not marked handled, so the text box still receives it after the search runs.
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
    ''' Every key is rejected, so the box accepts no typing.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Char.IsNumber plus Backspace is allowed, so a decimal point or minus sign cannot be typed.
    ''' </summary>
    Private Sub T_Gold_Qty_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Like the other text handlers, this one rejects only the apostrophe.
    ''' </summary>
    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

End Class
