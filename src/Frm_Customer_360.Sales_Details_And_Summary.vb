' Builds and runs the Customer 360 sales queries for one client over a date range and binds the
' result to the DG grid. The detail handler assembles a UNION ALL of sales and returns for
' inventory items, service lines and stones, each with the same column layout, so the aliases of
' the first select name the grid columns. The summary handler assembles a UNION ALL of aggregated
' rows instead. Both handlers read the client from C_ID, the range from DTP_From and DTP_TO, and
' the gold conversion values from Frm_Main. They reuse the form's sql, cmd, adp and con fields and
' open con only around the fill. The remaining buttons reload client data or open a client lookup.
Imports System.Data.SqlClient
Partial Public Class Frm_Customer_360
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills DG with one row for each sold or returned line of the selected client. Sales rows keep
    ''' their stored values. Return rows negate quantity, price, cost, VAT amount and weights, so a
    ''' column total nets sales against returns. A non-empty T_Search_Barcode narrows each inventory
    ''' and stones branch to that barcode and leaves out the service branches entirely.
    ''' </summary>
    Private Sub B_SALES_DETAILS_Click(sender As Object, e As EventArgs) Handles B_SALES_DETAILS.Click
        DG_Details.Visible = False
        ' Records in the shared Source field that the grid now holds the detail layout rather than
        ' the summary.
        Source = "SalesDetails"
        ' Branch one covers sales of inventory items other than stones. Order lines are tied to
        ' their header by O_ID and also by the entry date matching O_Date. Weight995 and Weight
        ' 18K multiply Weight_Gold by the Frm_Main value for the line's Stock_Type and divide by
        ' 995 or 750. For example, 10 with a value of 500 gives 10*500/995 ≈ 5.03. Other stock
        ' types yield '0'. Cost is multiplied by Qty only for 'Piece' items. Final Price After
        ' Return is Price 100, qty_R 2, discount 10 → 200 - 200*0.01*10 = 180.
        sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,I.Description,Price,Unit_Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price, ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],Appraisal_Price,
        case od.Stock_Type when '9K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_9K_Value & "/995) when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End as [Weight995],
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         case od.Stock_Type when '9K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],
        o.Counter,o.Employee,I.Collection,od.Vat_Percentage,od.Vat_Amount,I.Model,I.Image_DB,External_Ref_Number as [External Ref#], Od.Gold_Ounce
        from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @From and @To  
        and od.delete_Flag='0' and C.ID=@C_ID "
        ' The barcode filter must be appended here, before any UNION ALL, so that it lands in this
        ' branch's WHERE clause.
        If T_Search_Barcode.Text <> "" Then
            sql = sql & " and i.barcode=@Barcode"
        End If
        ' Service lines have no inventory row or barcode to match, so both service branches are
        ' included only when no barcode is searched. Literals and a fixed varbinary image fill the
        ' columns that Inventory supplies in the other branches, which keeps the union's column
        ' layout aligned.
        If T_Search_Barcode.Text = "" Then
            sql = sql & "Union All select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],
            'SERVICE' as [Category] ,Od.Description,Price,Unit_Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price,
            ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],Appraisal_Price,
        '0' as [Weight995],
        od.Cost_price*od.qty as [Cost] ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,
         '0' as [Weight 18K],
        o.Counter,o.Employee,'' as [Collection],od.Vat_Percentage,od.Vat_Amount,'' as [Model],
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image],'','0'
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Service'
        and Od.Entry_Date between @From and @To  
        and od.delete_Flag='0'  and C.ID=@C_ID "
            ' For service returns, each Order_Return_Details row links to its original order line
            ' by OD_ID and to the return header by return number and entry date. The header links
            ' to the order by invoice number. Date is the return date, and the range filter
            ' applies to it rather than to the sale date. Item_Discount and Appraisal_Price stay
            ' positive. For example, ord.Price 200 and qty 2 give Total_Price 200*(-1)*2 = -400.
            sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],
            o.O_ID as [Order#],'SERVICE' as [Category],
       'Returned- '+ od.Description,ord.Price*(-1) ,Unit_Price*(-1), ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, 
        ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1),Appraisal_Price, '0' as [Weight995] ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
        '0' as [Weight18k] ,
        o.Counter,o.Employee  ,'' ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),'',
  CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image],'','0'
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr  where   
        ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type = 'Service'
       and Orr.Entry_Date between @From and @To
       and od.delete_Flag='0'  and C.ID=@C_ID "
        End If
        ' Returns of non-stone inventory items use the same joins as the service returns, plus
        ' Inventory for category, collection, model and image. Both gold conversions are computed
        ' as in the sales branch and then negated.
        sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1) , od.Unit_Price*(-1), ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1),Appraisal_Price, (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_9K_Value & "/995) when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End ) *(-1) as [Weight995] ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,
        od.Weight_Silver,od.Weight_Platinum,
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k] ,
        o.Counter,o.Employee  ,I.Collection ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),I.Model,I.Image_DB,External_Ref_Number as [External Ref#], Od.Gold_Ounce
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones' and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @From and @To
       and od.delete_Flag='0'  and C.ID=@C_ID "
        ' Applies the barcode filter to the inventory-return branch just appended.
        If T_Search_Barcode.Text <> "" Then
            sql = sql & " and i.barcode=@Barcode"
        End If
        ' Stone sales come from Stones_Inventory instead of Inventory. Both gold weights are fixed
        ' at zero, and Cost is cost_price without multiplying by quantity.
        sql = sql & " union all select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],o.O_ID as [Order#],I.Category,I.Description,
            Price, Unit_Price,
        od.Qty,od.qty_R, od.Total_Price, od.Item_Discount, od.Final_Price,
        ((Price  * qty_R) - (Price*Qty_R)*0.01*(item_discount)) As [Final Price After Return],Appraisal_Price,
       0,
        od.cost_price ,
        Weight_Diamond_A,Weight_OS,Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,od.Weight_Platinum,'0',
                o.Counter,o.Employee,'',od.Vat_Percentage,od.Vat_Amount,'',I.Image_DB,'','0'
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @From and @To  
        and od.delete_Flag='0'  and C.ID=@C_ID  "
        ' Same barcode filter, here matched against Stones_Inventory.
        If T_Search_Barcode.Text <> "" Then
            sql = sql & " and i.barcode=@Barcode"
        End If

        ' Stone returns follow the return joins above but use Stones_Inventory. Weights are zero,
        ' and price, quantity, final price, cost and VAT amount are negated.
        sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],o.O_ID as [Order#],I.Category,
       'Returned- '+ od.Description,ord.Price*(-1) ,Unit_Price *(-1), ord.qty*(-1),ord.qty*(-1), ord.Price*(-1)* ord.qty, ord.Item_Discount,
       ord.Final_Price*(-1),ord.Final_Price*(-1), Appraisal_Price,
         0 ,
       ord.total_Cost*(-1),Weight_Diamond_A,Weight_OS,od.Stock_Type,od.Inventory_Type,od.Invoice_Text,od.Weight_Silver,
        od.Weight_Platinum,'0',o.Counter,o.Employee  ,''  ,ord.Vat_Percentage,ord.Vat_Amount  *(-1),'',I.Image_DB,'','0'
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones' and orr.Invoice_number=O.I_ID   and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @From and @To
       and od.delete_Flag='0'   and C.ID=@C_ID "
        If T_Search_Barcode.Text <> "" Then
            sql = sql & " and i.barcode=@Barcode"
        End If
        ' One command covers every branch, and the named parameters are shared by all of them, so
        ' each UNION part sees the same client, range and barcode.
        cmd = New SqlCommand(sql, con)
        ' Date picker text is extended to the first and last second of the day, so BETWEEN
        ' includes the whole To day. SQL Server converts these strings when it compares them with
        ' the date columns.
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        ' A C_ID of Nothing is sent as an empty string rather than leaving the parameter without a
        ' value.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The barcode parameter is added unconditionally. It is referenced only when the barcode
        ' clauses were appended, and SQL Server ignores unused parameters.
        cmd.Parameters.AddWithValue("@Barcode", If(T_Search_Barcode.Text, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        ' con is opened explicitly. Fill then uses the open connection and leaves it open, which
        ' is why it is closed right after.
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The numeric column indexes used below depend on the column order of the first select in
        ' the query.
        DG.DataSource = dt
        DG.Columns(0).Visible = False
        DG.Rows(0).Selected = False
        DG.Columns(18).DefaultCellStyle.Format = "N2"
        DG.Columns(15).DefaultCellStyle.Format = "N2"
        DG.Columns(16).DefaultCellStyle.Format = "N2"
        DG.Columns(17).DefaultCellStyle.Format = "N2"
        DG.Columns(26).DefaultCellStyle.Format = "N2"

        ' Hiding by name does not depend on column order. The names are the aliases from the first
        ' select.
        DG.Columns("qty_R").Visible = False
        DG.Columns("Order#").Visible = False
        DG.Columns("Final Price After Return").Visible = False
        DG.Columns("Appraisal_Price").Visible = False
        DG.Columns("Weight995").Visible = False
        DG.Columns("Weight_OS").Visible = False
        DG.Columns("Stock_Type").Visible = False
        DG.Columns("Inventory_Type").Visible = False
        DG.Columns("Weight_Silver").Visible = False
        DG.Columns("Weight_Platinum").Visible = False
        DG.Columns("Vat_Percentage").Visible = False
        DG.Columns("Vat_Amount").Visible = False
        DG.Columns("Model").Visible = False

        ' The cast is wrapped in Try, so a column that isn't a DataGridViewImageColumn leaves its
        ' layout unchanged instead of throwing.
        DG.Columns(33).Width = 80
        Try
            DirectCast(DG.Columns(33), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        Catch ex As Exception
        End Try
        ' Any value of the Frm_Main setting other than "OFF" leaves column 18 visible.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then DG.Columns(18).Visible = False
    End Sub

    Private Sub B_Refresh_Click(sender As Object, e As EventArgs)
        Load_Client_Details()
    End Sub

    ''' <summary>
    ''' Open_Radial runs before Load_Client_Details on every refresh click.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles B_REFRESH.Click
        Open_Radial()
        Load_Client_Details()
    End Sub

    ''' <summary>
    ''' Receiver is set before Show, so the value is already in place when the lookup form opens.
    ''' </summary>
    Private Sub B_CHANGE_CLIENT_Click(sender As Object, e As EventArgs) Handles B_CHANGE_CLIENT.Click
        Frm_LookUp.Receiver = "Customer 360"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Fills DG with aggregate rows for the client: sales, sales returns, gems, gem returns,
    ''' service and service returns. Each part has no GROUP BY, so it yields one row even when
    ''' nothing matches, with NULL sums in that case.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles B_Sales_Summary.Click
        DG_Details.Visible = False
        Source = "Summary"
        ' Sales of non-stone inventory. The extra join through I.S_ID to Suppliers keeps only
        ' items whose supplier row exists. Weight995 converts only 18K, 14K, 21K, 22K and 24K. Any
        ' other stock type, 9K included, adds 0.
        sql = "select  'Sales'  as [Transaction_Type],Sum(od.Qty) as [Total QTY],Sum(od.Final_Price) as [Total Amount],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End ) as [Weight995]  
            from Order_Main O, Order_Details OD,Clients C , Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type<> 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0' and C.ID=@C_ID "
        ' Return parts negate the summed amount and weight but not the summed quantity, so the
        ' quantity on a return row stays positive.
        sql = sql & "  UNION ALL Select  'Sales Return' as [Transaction_Type],sum(ord.Qty), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type<> 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date and C.ID=@C_ID
"
        ' Gem sales use the same shape as the sales part but read Stones_Inventory and keep only
        ' 'Stones' lines.
        sql = sql & "Union All select  'Gems' as [Transaction_Type],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
Sum(case od.Stock_Type when '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End ) as [Weight995]  
            from Order_Main O, Order_Details OD,Clients C , Stones_Inventory I, Suppliers S
            where I.S_ID=S.ID and I.ID= od.Stock_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type= 'Stones'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0' and C.ID=@C_ID  "
        ' Gem returns mirror the sales-return part against Stones_Inventory, with the amount and
        ' weight negated.
        sql = sql & "  UNION ALL Select  'Gems Return' as [Transaction_Type],sum(ord.Qty), Sum(ord.Final_Price)*(-1),
            Sum (Case od.Stock_Type When '18K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_18K_Value & "/995) when '14K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_14K_Value & "/995) when '21K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_21K_Value & "/995) when '22K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_22K_Value & "/995) when '24K' then (od.Weight_Gold*" & My.Forms.Frm_Main.Stock_Type_24K_Value & "/995) Else '0' End ) *(-1)   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I , Suppliers S
        where I.S_ID=S.ID and  I.ID= od.Stock_ID and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'Stones'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date  and C.ID=@C_ID
"
        ' Service rows join no inventory or supplier table, so only the header, detail and client
        ' conditions apply, and the weight column is the literal '0'.
        sql = sql & "Union All select  'Service' as [Transaction_Type],Sum(od.Qty) as [Total],Sum(od.Final_Price) as [Total Sales],
'0' as [Weight995]  
            from Order_Main O, Order_Details OD,Clients C 
            where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  
            and OD.Inventory_Type = 'SERVICE'
            and Od.Entry_Date between @From and @To
            and od.delete_Flag='0'  
           and C.ID=@C_ID

"
        ' Service returns use the same return joins as the other return parts, with only the
        ' amount negated.
        sql = sql & "  UNION ALL Select 'Service Return' as [Transaction_Type], sum(ord.Qty), Sum(ord.Final_Price)*(-1),
            '0'   
            from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID
        and ord.OD_ID=od.ID and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID    and OD.Inventory_Type= 'SERVICE'
        and Orr.Entry_Date between @From and @To and od.delete_Flag='0'  
            and C.ID=@C_ID
   and orr.Invoice_number=O.I_ID  and ord.Entry_Date=orr.Entry_Date  and  OD.Entry_Date=O.O_Date 
"
        ' @Barcode is not added here because no summary part refers to it.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text & " 00:00:00 AM")
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text & " 11:59:59 PM")
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns(0).Visible = False
        ' Indexes follow the summary select: 2 is Total Amount and 3 is Weight995, and both are
        ' shown with two decimals.
        DG.Columns(2).DefaultCellStyle.Format = "N2"
        DG.Columns(3).DefaultCellStyle.Format = "N2"
        DG.Columns(4).Visible = False

    End Sub
End Class
