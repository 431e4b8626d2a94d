' Builds one SQL query of six SELECT blocks joined by UNION ALL, runs it when B_Secondary is
' clicked, and shows the result in DG with running totals in the T_Total boxes. The six blocks
' are, in order: non-stone inventory sales, service sales, service returns, non-stone inventory
' returns, stone sales and stone returns. Every money column is converted with an
' Exchange_Rates.LBP_Rate_Sell value. The rate is divided when Frm_Main.Currency_Control is
' "Multiply" and multiplied otherwise. The filter controls decide which WHERE clauses are appended
' to each block, and most of the matching parameters are bound afterwards whatever is set. After
' filling, grid columns are read by position, so the SELECT column order is shared by the
' formatting, colouring and totalling code at the end.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works entirely inside this handler. It reads the filter controls as they stand at click time
    ''' and writes to the form-level sql, cmd, adp and con fields. Its results go to DG, the total
    ''' text boxes and P_Details. Each click rebuilds the query from scratch, because the first
    ''' assignment to sql replaces any earlier text.
    ''' </summary>
    Private Sub B_Secondary_Click(sender As Object, e As EventArgs) Handles B_Secondary.Click
        ' Chooses how amounts are converted in this first block, and each later block repeats the
        ' same test. With "Multiply" the stored amount is divided by the rate; otherwise it is
        ' multiplied. For example, a stored Price of 300000 with rate 1500 shows 200 in the first
        ' case. The rate is LBP_Rate_Sell from the Exchange_Rates row with the latest
        ' Last_Modified not after O.O_Date, so each order uses the rate recorded last before its
        ' own date. If no row is that old, the subquery gives NULL and every converted column of
        ' the row is NULL.
        If Frm_Main.Currency_Control = "Multiply" Then
            ' These columns fix the positions the grid code reads later: Qty 8, qty_R 9,
            ' Final_Price 12, Equiv Weight 14, Cost 15, Weight_Silver 21, Weight_Platinum 22,
            ' Weight 18K 23, Vat_Percentage 27, Vat_Amount 28, Model 29. UNION ALL takes its
            ' column names from this first block and matches the other blocks by position. Every
            ' later block must therefore list the same number of columns in the same order, and
            ' any column added here needs a counterpart in all five others.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,
            Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price],
        od.Qty,od.qty_R, 
        od.Total_Price  / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, 
        od.Final_Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price],
        ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount))  / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) As [Final Price After Return],
        case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End as [Equiv Weight],
        (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)  as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
         case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],
        o.Counter,o.Employee,I.Collection,od.Vat_Percentage,od.Vat_Amount,I.Model
          "
        Else
            ' In both branches Item_Discount is a percentage: Price 100, qty_R 2 and discount 10
            ' give 200 - 20 = 180 for Final Price After Return, before conversion. Equiv Weight is
            ' Weight_Gold × the stock type's value ÷ Main_Gold_Fund_Type, for example 10 × 450 ÷
            ' 750 = 6; Weight 18K divides by 750 instead. Unlisted stock types give
            ' '0'. The Frm_Main values are pasted into the SQL text, so they must render as plain
            ' numbers. Cost for item_type 'Piece' is Cost_price × Qty (50 × 3 = 150); other types
            ' use Cost_price unchanged.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
                I.Category,od.Description,
            Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price],
        od.Qty,od.qty_R, 
        od.Total_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, 
        od.Final_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price],
        ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)  As [Final Price After Return],
        case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End as [Equiv Weight],
        (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],
        o.Counter,o.Employee,I.Collection,od.Vat_Percentage,od.Vat_Amount,I.Model
          "
        End If

        ' The image column is appended at the same point in all six blocks, after Model and before
        ' Source, so the UNION ALL column counts stay equal. The blocks with an Inventory or
        ' Stones_Inventory row select I.Image_DB; the service blocks use a fixed varbinary literal
        ' instead. With the image column present, Source and Warehouse move from positions 30 and
        ' 31 to 31 and 32.
        If CB_With_Images.Checked Then
            sql &= "  
        ,I.Image_DB "
        End If

        ' Old-style comma joins. Each order line must match its order header (same O_ID, with
        ' Entry_Date equal to O_Date), its client, and its Inventory row through Stock_ID, so a
        ' line with no matching Inventory row does not appear in this block. Stones lines are left
        ' out here; the fifth and sixth blocks read them through Stones_Inventory. The date range
        ' tests the line's Entry_Date, and only lines whose delete_Flag is '0' are kept.
        sql &= "     
         ,O.Source,Od.Warehouse 
            from Order_Main O, Order_Details OD,Clients C, Inventory I
        where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
        ' Each optional filter is appended only when its control holds text. Each names a
        ' parameter that is bound after the whole text is built. Equality filters need an exact
        ' match: the barcode must equal the typed text in full.
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        ' The test that switches this filter on reads CB_S_Category.Text, but the value compared
        ' is the CT_ID form field bound to @CT_ID. CT_ID therefore has to hold the selected
        ' category's ID whenever the combo shows text.
        If CB_S_Category.Text <> "" Then sql &= " and od.CT_ID=@CT_ID "
        If CB_Item_Type.Text <> "" Then sql &= " And i.G_Item_Type=@Item_Type "
        If CB_Origin.Text <> "" Then sql &= " And i.Origin=@Origin "
        If CB_Stock_Type.Text <> "" Then sql &= " And i.G_Stock_Type=@Stock_Type "
        ' As with the category filter, the combo's text turns the filter on and the S_ID form
        ' field supplies the value.
        If CB_Supplier.Text <> "" Then sql &= " and od.S_ID=@S_ID "
        ' LIKE with '%' on both sides matches the typed text anywhere inside Remarks. A % or _
        ' typed by the user also acts as a wildcard.
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        If CB_Location.Text <> "" Then sql &= " and I.Location= @Location "
        ' The price range tests the stored od.Final_Price before any conversion. Its bounds are
        ' therefore in the stored currency, even though the grid shows converted amounts.
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "
        ' Drops orders whose I_ID is '0'. I_ID is the number shown in the Inv/Ret# column for sale
        ' rows.
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        If CB_Collection.Text <> "" Then sql &= " And I.Collection=@Collection "
        If T_External_Ref_Number.Text <> "" Then sql &= " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "
        If T_Model.Text <> "" Then sql &= " and I.Model like '%' + @Model + '%' "
        If CB_Warehouse.Text <> "" Then sql &= " and od.Warehouse=@Warehouse "
        ' Other1 and Other2 need an exact match; Other3 and Other4 below match any substring.
        If CB_Other1.Text <> "" Then sql &= " And I.Other1 =@Other1 "
        If CB_Other2.Text <> "" Then sql &= " And I.Other2 =@Other2 "
        If T_Other3.Text <> "" Then sql &= "  And I.Other3 like '%' + @Other3 + '%' "
        If T_Other4.Text <> "" Then sql &= "  And I.Other4 like '%' + @Other4 + '%' "

        ' Sale blocks match the invoice box against o.I_ID. The return blocks match the same box
        ' against ord.Return_Number.
        If T_Invoice_Number.Text <> "" Then sql &= " and o.I_ID = @Invoice_Number "

        ' Second block: service lines. They have no Inventory join, so Category is the literal
        ' 'SERVICE', both weight columns are '0', and Collection and Model are empty strings. Cost
        ' here is Cost_price × Qty in both branches, without the Piece test used for inventory
        ' lines.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql &= " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
            'SERVICE' as [Category] ,Od.Description,Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price],
        od.Qty,od.qty_R, od.Total_Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, od.Final_Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price],
            ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) As [Final Price After Return],
        '0' as [Equiv Weight],
        od.Cost_price*od.qty  / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         '0' as [Weight 18K],
        o.Counter,o.Employee,'' as [Collection],od.Vat_Percentage,od.Vat_Amount,'' as [Model] 
 "
        Else
            ' Same columns as the Multiply branch above, with every division by the rate turned
            ' into a multiplication. The two branches of each block must be changed together, or
            ' the two currency modes report different columns.
            sql &= " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
            'SERVICE' as [Category] ,Od.Description,Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price],
        od.Qty,od.qty_R, od.Total_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, od.Final_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price],
            ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)  As [Final Price After Return],
        '0' as [Equiv Weight],
        od.Cost_price*od.qty  * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         '0' as [Weight 18K],
        o.Counter,o.Employee,'' as [Collection],od.Vat_Percentage,od.Vat_Amount,'' as [Model] 
 "
        End If

        If CB_With_Images.Checked Then
            sql &= "  
        ,    
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
       "
        End If


        ' Only lines whose Inventory_Type is exactly 'Service' come from this block. They face the
        ' same date range and delete_Flag test as the first block, and only order header and
        ' client must match.
        sql &= "  ,O.Source,Od.Warehouse from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Service'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        If CB_S_Category.Text <> "" Then sql &= " and od.CT_ID=@CT_ID "
        If CB_Supplier.Text <> "" Then sql &= " and od.S_ID=@S_ID "
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        ' This block has no Inventory row to test, so an inventory filter appends ' and 1=0'. That
        ' makes the service block return nothing whenever such a filter is set, leaving only rows
        ' that could satisfy the filter.
        If CB_Location.Text <> "" Then sql &= " and  1=0 "
        If CB_Item_Type.Text <> "" Then sql &= " and  1=0 "
        If CB_Stock_Type.Text <> "" Then sql &= " and  1=0 "
        If CB_Origin.Text <> "" Then sql &= " and  1=0 "
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "
        If T_External_Ref_Number.Text <> "" Then sql &= " and  1=0 "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        ' Collection and Model share one test: filling either box removes every service sale.
        If CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql &= " and  1=0 "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If CB_Warehouse.Text <> "" Then sql &= " and od.Warehouse=@Warehouse "
        If T_Invoice_Number.Text <> "" Then sql &= " and o.I_ID = @Invoice_Number "
        '&&&&&&&&&&&&&&&&&&&'''''''''''''''RETURNED ITEMS'''''''''''''''&&&&&&&&&&&&&&&&
        If Frm_Main.Currency_Control = "Multiply" Then
            ' Third block: returns of service lines, read from Order_Return_Details (ord). Price,
            ' both quantity columns, Total_Price, the Final_Price columns, cost and Vat_Amount are
            ' multiplied by -1, so the grid totals subtract them. Example in the divide branch:
            ' ord.Price 300000, ord.qty 2 and rate 1500 give Price -200, Qty -2, qty_R -2 and
            ' Total_Price -400. The rate is still looked up by the original order's O_Date.
            ' Final_Price is listed twice, filling the Final Price After Return position with the
            ' same value.
            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
            o.O_ID as [Order#],'SERVICE' as [Category],
       'Returned- '+ od.Description,ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)* ord.qty, 
        ord.Item_Discount,
       ord.Final_Price*(-1)/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,ord.Final_Price*(-1)/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
, '0' as [Equiv Weight] ,
       ord.total_Cost*(-1) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Cost],Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
        '0' as [Weight18k] ,
        o.Counter,o.Employee  ,'' ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
"
        Else
            ' Multiplying counterpart of the service-return block above, with the same negations
            ' and the same column order.
            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
            o.O_ID as [Order#],'SERVICE' as [Category],
       'Returned- '+ od.Description,ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)* ord.qty, 
        ord.Item_Discount,
       ord.Final_Price*(-1)* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price],ord.Final_Price*(-1)* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price], '0' as [Equiv Weight] ,
       ord.total_Cost*(-1) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Cost],Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
        '0' as [Weight18k] ,
        o.Counter,o.Employee  ,'' ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
"
        End If

        If CB_With_Images.Checked Then
            sql &= "  
        ,    
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
       "
        End If

        ' Links each return line to its return header by return_number and equal Entry_Date, to
        ' the sold line through OD_ID, and to the original order through Invoice_number = O.I_ID.
        ' The date range tests the return header's Entry_Date, so a return is listed for the
        ' period in which it was entered, whatever the sale's date.
        sql &= "   ,O.Source,Ord.Warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type = 'Service'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        ' In return blocks the invoice box matches ord.Return_Number, the value these rows show in
        ' the Inv/Ret# column.
        If T_Invoice_Number.Text <> "" Then sql &= " and ord.Return_Number = @Invoice_Number "
        ' The price range still tests the sold line's od.Final_Price, not the returned line's
        ' ord.Final_Price.
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "
        If T_External_Ref_Number.Text <> "" Then sql &= " and  1=0 "
        If CB_Item_Type.Text <> "" Then sql &= " and  1=0 "
        If CB_Origin.Text <> "" Then sql &= " and  1=0 "
        If CB_Stock_Type.Text <> "" Then sql &= " and  1=0 "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        ' Return blocks filter and show the warehouse from the return line (ord.Warehouse) rather
        ' than from the sold line.
        If CB_Warehouse.Text <> "" Then sql &= " and ord.Warehouse=@Warehouse "
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If CB_Collection.Text <> "" Or T_Model.Text <> "" Then sql &= " and  1=0 "
        'Returns Update
        If Frm_Main.Currency_Control = "Multiply" Then
            ' Fourth block: returns of non-stone inventory items. It has the same negated amounts
            ' as the service-return block. In addition, Equiv Weight and Weight18k are computed
            ' from the sold line's gold weight and then negated; for example, 5 × 600 ÷ 750 = 4 is
            ' shown as -4. Category, Collection and Model come from the Inventory row. The cost
            ' column has no alias and takes its name from the first block.
            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1)/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,ord.Final_Price*(-1)/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
, (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) as [Equiv Weight] ,
       ord.total_Cost*(-1) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k] ,
        o.Counter,o.Employee  ,I.Collection ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),I.Model

             "

        Else

            ' Multiplying counterpart of the inventory-return block above; both branches must keep
            ' the same column order.
            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1)* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,ord.Final_Price*(-1)* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
, (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/" & Frm_Main.Main_Gold_Fund_Type & ") Else '0' End ) *(-1) as [Equiv Weight] ,
       ord.total_Cost*(-1) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k] ,
        o.Counter,o.Employee  ,I.Collection ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),I.Model
"
        End If

        If CB_With_Images.Checked Then
            sql &= "  
        ,I.Image_DB "
        End If

        ' Uses the same return joins as the service-return block, plus the Inventory row through
        ' od.Stock_ID, and leaves stones out.
        sql &= "   
       ,O.Source,Ord.Warehouse
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones' and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        If T_Model.Text <> "" Then sql &= " and I.Model like '%' + @Model + '%' "
        If T_Invoice_Number.Text <> "" Then sql &= " and ord.Return_Number = @Invoice_Number "
        If CB_S_Category.Text <> "" Then sql &= " and od.CT_ID=@CT_ID "
        If CB_Item_Type.Text <> "" Then sql &= " And i.G_Item_Type=@Item_Type "
        If CB_Origin.Text <> "" Then sql &= " And i.Origin=@Origin "
        If CB_Stock_Type.Text <> "" Then sql &= " And i.G_Stock_Type=@Stock_Type "
        If CB_Supplier.Text <> "" Then sql &= " and od.S_ID=@S_ID "
        If CB_Location.Text <> "" Then sql &= " and I.Location= @Location "
        If T_External_Ref_Number.Text <> "" Then sql &= " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "
        If CB_Collection.Text <> "" Then sql &= " And I.Collection=@Collection "
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "
        If CB_Warehouse.Text <> "" Then sql &= " and ord.Warehouse=@Warehouse "

        If CB_Other1.Text <> "" Then sql &= " And I.Other1 =@Other1 "
        If CB_Other2.Text <> "" Then sql &= " And I.Other2 =@Other2 "
        If T_Other3.Text <> "" Then sql &= "  And I.Other3 like '%' + @Other3 + '%' "
        If T_Other4.Text <> "" Then sql &= "  And I.Other4 like '%' + @Other4 + '%' "

        If Frm_Main.Currency_Control = "Multiply" Then
            ' Fifth block: stone sales. Equiv Weight and Weight 18K are 0, and Collection and
            ' Model are empty. The rate is applied to Price before the discount arithmetic, which
            ' gives the same figure as converting afterwards. In the divide branch, Price 300000,
            ' qty_R 2, discount 10 and rate 1500 give 400 - 40 = 360. The cost column is
            ' cost_price converted, without multiplying by Qty.
            sql &= " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,Price/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price]
,
        od.Qty,od.qty_R, od.Total_Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, od.Final_Price / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,
        ((Price/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)
  * qty_R) - (Price/ (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)
*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
       0,
        od.cost_price/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost_Price]
 ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,'0',
                o.Counter,o.Employee,'',od.Vat_Percentage,od.Vat_Amount,''
 "
        Else
            ' Multiplying counterpart of the stone-sales block, with the same columns in the same
            ' order.
            sql &= " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,od.Description,Price* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price]
,
        od.Qty,od.qty_R, od.Total_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Total_Price], od.Item_Discount, od.Final_Price * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,
        ((Price* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc)
  * qty_R) - (Price* (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) 
*Qty_R)*0.01*(item_discount)) As [Final Price After Return],
       0,
        od.cost_price*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost_Price]
 ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,'0',
                o.Counter,o.Employee,'',od.Vat_Percentage,od.Vat_Amount,''
 "
        End If

        If CB_With_Images.Checked Then
            sql &= "  
        ,I.Image_DB "
        End If


        ' Stone lines join Stones_Inventory through Stock_ID. Lines with Inventory_Type 'Stones'
        ' are read only by this block and the next.
        sql &= "   
      ,O.Source,Od.Warehouse 
            from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "
        ' Stone sales are narrowed only by the filters listed here. Collection, Model and the
        ' Other fields are not tested in this block.
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        If T_Invoice_Number.Text <> "" Then sql &= " and o.I_ID = @Invoice_Number "
        If CB_S_Category.Text <> "" Then sql &= " and od.CT_ID=@CT_ID "
        If CB_Item_Type.Text <> "" Then sql &= " And i.G_Item_Type=@Item_Type "
        If CB_Origin.Text <> "" Then sql &= " And i.Origin=@Origin "
        If CB_Stock_Type.Text <> "" Then sql &= " And i.G_Stock_Type=@Stock_Type "
        If CB_Supplier.Text <> "" Then sql &= " and od.S_ID=@S_ID "
        If CB_Location.Text <> "" Then sql &= " and I.Location= @Location "
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If T_External_Ref_Number.Text <> "" Then sql &= " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "
        If CB_Warehouse.Text <> "" Then sql &= " and od.Warehouse=@Warehouse "
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "


        ' Sixth block: stone returns. Amounts, quantities, cost and Vat_Amount are negated as in
        ' the other return blocks, and both weight columns are 0.
        If Frm_Main.Currency_Control = "Multiply" Then
            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)/(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) * ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,ord.Final_Price*(-1) / (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
, 
         0 ,
       ord.total_Cost*(-1) /(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost],Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,
        od.Weight_Platinum,'0',o.Counter,o.Employee  ,''  ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
 "
        Else

            sql &= " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Price] , ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)*(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) * ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
,ord.Final_Price*(-1) * (Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Final_Price]
, 
         0 ,
       ord.total_Cost*(-1) *(Select top 1 Exchange_Rates.LBP_Rate_Sell from  Exchange_Rates where O.O_Date >= Exchange_Rates.Last_Modified order by Exchange_Rates.Last_Modified desc) as [Cost],Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,
        od.Weight_Platinum,'0',o.Counter,o.Employee  ,''  ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),''
 "
        End If

        If CB_With_Images.Checked Then
            sql &= "  
        ,I.Image_DB "
        End If

        ' Uses the same return joins as the third and fourth blocks, reading Stones_Inventory and
        ' only 'Stones' lines.
        sql &= "   
      ,O.Source,Ord.Warehouse 
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones' and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
        If T_Barcode_Filter.Text <> "" Then sql &= " and od.barcode = @Barcode "
        If CB_S_Category.Text <> "" Then sql &= " and od.CT_ID=@CT_ID "
        If CB_Supplier.Text <> "" Then sql &= " and od.S_ID=@S_ID "
        If T_Description_Filter.Text <> "" Then sql &= " and  od.description Like '%' + @Description + '%' "

        If CB_Item_Type.Text <> "" Then sql &= " And i.G_Item_Type=@Item_Type "
        If CB_Stock_Type.Text <> "" Then sql &= " And i.G_Stock_Type=@Stock_Type "
        If CB_Origin.Text <> "" Then sql &= " And i.Origin=@Origin "
        If T_External_Ref_Number.Text <> "" Then sql &= " and I.External_Ref_Number like '%' + @External_Ref_Number + '%' "
        If T_SALES_SOURCE.Text <> "" Then sql &= " and o.Source=@Source "
        If T_REMARKS.Text <> "" Then sql &= " and o.Remarks like  '%' + @Remarks + '%' "
        If T_Invoice_Number.Text <> "" Then sql &= " and ord.Return_Number = @Invoice_Number "
        If CB_Exclude_Open_Orders.Checked = True Then sql &= " and O.I_ID <>'0' "
        If CB_Warehouse.Text <> "" Then sql &= " and ord.Warehouse=@Warehouse "
        If CB_PRICE_RANGE.Text <> "" Then sql &= " And od.Final_Price BETWEEN @Price_From and @Price_To "
        ' The query text is complete at this point. Most parameters below are bound whatever the
        ' filters say, and those the text never names are sent but not used by the query.
        cmd = New SqlCommand(sql, con)
        ' The pickers' dates are sent as dates, not as text. BETWEEN includes both ends, from
        ' midnight on the From day to 23:59:59 on the To day.
        cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        ' If(CT_ID, "") sends an empty string when CT_ID is Nothing. SqlClient treats a parameter
        ' whose Value is Nothing as not supplied and fails the command.
        cmd.Parameters.AddWithValue("@CT_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        cmd.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        cmd.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        cmd.Parameters.AddWithValue("@Source", T_SALES_SOURCE.Text)
        cmd.Parameters.AddWithValue("@Location", CB_Location.Text)
        cmd.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        cmd.Parameters.AddWithValue("@Model", T_Model.Text)
        cmd.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        cmd.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        cmd.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        cmd.Parameters.AddWithValue("@Other3", T_Other3.Text)
        cmd.Parameters.AddWithValue("@Other4", T_Other4.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        ' The price bounds are bound only when a range is chosen, matching the only places where
        ' the text names @Price_From and @Price_To. The values are the selected item's From_Value
        ' and To_Value fields, passed as strings.
        If CB_PRICE_RANGE.Text <> "" Then
            cmd.Parameters.AddWithValue("@Price_From", CB_PRICE_RANGE.SelectedItem.Item("From_Value").ToString)
            cmd.Parameters.AddWithValue("@Price_To", CB_PRICE_RANGE.SelectedItem.Item("To_Value").ToString)
        End If

        adp = New SqlClient.SqlDataAdapter(cmd)
        ' CommandTimeout is in seconds. 360 allows six minutes, against the SqlCommand default of
        ' 30 seconds.
        cmd.CommandTimeout = 360
        Dim dt As New DataTable()
        ' The connection is opened by hand, and Finally closes it even when the query fails. An
        ' exception still leaves this handler, so on failure the grid and totals below keep their
        ' previous contents.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' Binding the table builds one grid column per result column, in SELECT order. This is
        ' what lets the code below address columns by number.
        DG.DataSource = dt
        ' Mono's grid makes no column for a byte() field (Windows makes an image column at 30, after Warehouse): add it empty.
        If CB_With_Images.Checked Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
        DG.Rows(0).Selected = False
        ' The indexes follow the SELECT order: 14 is Equiv Weight, 15 the cost column and 23
        ' Weight 18K. N2 shows them with two decimals and group separators.
        DG.Columns.Item(15).DefaultCellStyle.Format = "N2"
        DG.Columns.Item(14).DefaultCellStyle.Format = "N2"
        DG.Columns.Item(23).DefaultCellStyle.Format = "N2"
        ' With cost prices switched off, the cost column is hidden here and P_Details is hidden at
        ' the end.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns.Item(15).Visible = False


        ' Any setting other than "1" hides Vat_Amount (28) and Vat_Percentage (27).
        If Frm_Main.Sales_VAT_Calculations <> "1" Then
            DG.Columns.Item(28).Visible = False
            DG.Columns.Item(27).Visible = False
        End If
        Dim i As Integer
        Try
            ' The totals restart at 0 on every click, so a rerun does not add onto the figures of
            ' the previous report.
            T_Total_Gold.Text = 0
            T_TOTAL_SILVER.Text = 0
            T_TOTAL_PLATINUM.Text = 0
            T_Total_Qty.Text = 0
            T_Total_Sales.Text = 0
            T_Total_Costs.Text = 0
            T_Total_Tax.Text = 0
            T_TOTAL_SALES_AFTER_RETURNS.Text = 0
            i = 0
            ' With two or more rows the loop stops when i reaches Rows.Count - 1, so the last grid
            ' row is not read. A NULL or empty Cost or VAT counts as 0; any other exception in a
            ' row skips the rest of that row silently, and the loop goes on with the next.
            Do
                Try
                Dim Cost As Double = If(DG.Item(15, i).Value.ToString = "", 0, CDbl(DG.Item(15, i).Value.ToString))
                Dim Vat As Double = If(DG.Item(28, i).Value.ToString = "", 0, CDbl(DG.Item(28, i).Value.ToString))
                ' Red marks a row whose Qty and qty_R texts differ. Return rows put the same
                ' negated quantity in both columns, so this test never colours them red.
                If Not DG.Item(8, i).Value.ToString = DG.Item(9, i).Value.ToString Then
                    Me.DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                End If
                ' Return rows carry a negative Cost, and this yellow overrides any red set just
                ' above. Only the cost's sign matters here.
                If Cost < 0 Then
                    Me.DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If


                ' Qty sums column 8. Return rows carry negative quantities, so 3 sold and 1
                ' returned add up to 2.
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item(8, i).Value.ToString())
                ' Total sales add Final_Price (column 12), which is already converted and is
                ' negative on return rows.
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG.Item(12, i).Value.ToString())
                T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + Cost
                ' Sales after returns add the same column 12, with return rows counted at their
                ' negative sign.
                T_TOTAL_SALES_AFTER_RETURNS.Text = CDbl(T_TOTAL_SALES_AFTER_RETURNS.Text) + CDbl(DG.Item(12, i).Value.ToString())
                T_Total_Tax.Text = CDbl(T_Total_Tax.Text) + Vat
                Try
                    ' The text of column 8 is compared with 0 as a number, because one operand is
                    ' numeric. For positive quantities the weight is weight × Qty; for zero or
                    ' negative quantities the product is negated. A sale of 2 pieces with Equiv
                    ' Weight 5 adds 10. A gold return of 1 piece, shown as Equiv Weight -5 and Qty
                    ' -1, adds (-5) × (-1) × (-1) = -5.
                    If DG.Item(8, i).Value.ToString > 0 Then
                        ' += on the Text property adds numerically, because the right-hand side is
                        ' a number, and then stores the result back as text.
                        T_Total_Gold.Text += DG.Item(14, i).Value.ToString * DG.Item(8, i).Value.ToString
                        T_TOTAL_SILVER.Text += DG.Item(21, i).Value.ToString * DG.Item(8, i).Value.ToString
                        T_TOTAL_PLATINUM.Text += DG.Item(22, i).Value.ToString * DG.Item(8, i).Value.ToString
                    Else
                        T_Total_Gold.Text += DG.Item(14, i).Value.ToString * DG.Item(8, i).Value.ToString * -1
                        T_TOTAL_SILVER.Text += DG.Item(21, i).Value.ToString * DG.Item(8, i).Value.ToString * -1
                        T_TOTAL_PLATINUM.Text += DG.Item(22, i).Value.ToString * DG.Item(8, i).Value.ToString * -1

                    End If
                Catch : End Try
                Catch : End Try
                i += 1
            Loop Until i = DG.Rows.Count - 1
        Catch : End Try
        ' The cast requires column 30 to be a DataGridViewImageColumn. An exception here is not
        ' caught and ends the handler after the totals are filled but before they are formatted.
        ' Stretch scales each picture to the 90-pixel column width.
        If CB_With_Images.Checked Then
            DG.Columns(30).Width = 90
            CType(DG.Columns(30), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If
        ' Revenue is Sales minus Costs. It is computed before the boxes are formatted, while their
        ' text still holds plain numbers, and VB converts both strings to Double for the
        ' subtraction. Sales 1500 and costs 1000 give 500.
        T_Total_Revenue.Text = T_Total_Sales.Text - T_Total_Costs.Text
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")
        T_TOTAL_SALES_AFTER_RETURNS.Text = Format(T_TOTAL_SALES_AFTER_RETURNS.Text, "Standard")
        T_Total_Revenue.Text = Format(T_Total_Revenue.Text, "Standard")
        P_Details.Visible = True
        Try
            ' Markup on cost as a percentage: revenue 500 over costs 1000 gives 50. Both boxes
            ' already hold formatted text here and are converted back to Double. If a conversion
            ' throws, the Catch leaves the percentage box as it was.
            T_Total_Revenue_Percentage.Text = (T_Total_Revenue.Text / T_Total_Costs.Text) * 100
            T_Total_Revenue_Percentage.Text = Format(T_Total_Revenue_Percentage.Text, "Standard")
        Catch : End Try

        ' Hides the details panel shown just above whenever cost prices are off, matching the cost
        ' column hidden earlier.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then P_Details.Visible = False

    End Sub
End Class
