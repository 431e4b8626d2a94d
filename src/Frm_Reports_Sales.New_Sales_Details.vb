' Builds the sales-details report for this form, runs it, and sums the result into the total text
' boxes. One click assembles a single T-SQL text from UNION ALL branches: sales lines, negated
' return lines, and separate branches for services and for stones. Which branches appear, and
' which columns they carry, depends first on the main form's business name and then on the
' category radio buttons. Optional AND clauses come from the filter controls, and
' Add_Sales_Report_Parameters binds their values once, after the text is final. The sql, cmd, adp
' and con variables are not local to the method and are reassigned or opened and closed on every
' click.
Partial Public Class Frm_Reports_Sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole report on each click. It picks one of five SQL layouts and grows the text by
    ''' appending fixed SELECT/FROM blocks and conditional AND clauses. It fills a new DataTable
    ''' bound to DG, then recomputes every total from DG's cells. In a UNION ALL the result column
    ''' names come only from the first SELECT. That is why later branches can use other aliases or
    ''' none, and why the totals code checks which columns exist, since the layouts name some
    ''' columns differently.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        'New Sales Report

        Clear_Fields()

        Dim i As Integer
        ' The row template height is set before binding so that rows created from the new data
        ' take the taller height needed to show pictures. The image-carrying paths set it again
        ' after binding.
        If CB_With_Images.Checked = True Then DG.RowTemplate.Height = 110

        ' For one particular business name the report carries GST (Final_Price/11), EFTPOS
        ' (Final_Price times 0.006), Total_Revenue and a 4% Comission column, and the category
        ' radio buttons are not consulted. Example: Final_Price 1100 and Cost 500 give GST 100,
        ' EFTPOS 6.6, Total_Revenue 1100-100-6.6-500 = 493.4 and Comission 0.04*493.4 = 19.736.
        ' All other business names go to the radio-button layouts further down.
        If Frm_Main.Business_Name = "Lanrira Jewellery" Then
            ' Cost treats cost_price as a per-unit price only for 'Piece' lines. A Piece line with
            ' Cost_price 50 and Qty 3 costs 150, while any other item type uses cost_price as the
            ' line total whatever its Qty. Weight 18K scales Weight_Gold by the configured value
            ' for its stock type over 750: 10 with a value of 600 gives 10*600/750 = 8, and an
            ' unlisted stock type gives 0. The configured values are written into the SQL text as
            ' literals, not sent as parameters.
            sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
               case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],
               I.External_Ref_Number as [External Ref#]
      ,O.Source,(od.Final_Price/11) as [GST],(od.Final_Price*0.006) as [EFTPOS],
((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END )) as [Total_Revenue],
 0.04*((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - (case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END )) as [Comission]
     
             "
            ' Image_DB is added as the last column of this first SELECT. Every later branch of
            ' this layout must add a column in the same position when images are on, or the
            ' union's column counts no longer match.
            If CB_With_Images.Checked = True Then
                sql = sql & "  
        ,I.Image_DB "
            End If
            ' A line joins its order only when O_ID matches and its Entry_Date equals O_Date,
            ' so a line entered on another day than its order is left out. Rows flagged
            ' deleted are skipped. Stones are excluded here because they join Stones_Inventory
            ' in their own branch; without this they could be counted twice. The range runs
            ' from the start of DTP_From's day to 11:59:59 PM on DTP_TO's day.
            sql = sql & "   
        from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

            ' Each optional clause is appended only when its control has text, and the SQL names
            ' only the parameter. Add_Sales_Report_Parameters later binds the value, so an empty
            ' control adds no condition rather than matching an empty string.
            If T_Barcode_Filter.Text <> "" Then
                sql = sql & " and od.barcode = @Barcode "
            End If
            ' Keeps only rows whose client has an Account_Balance between -1 and 1 inclusive. A
            ' balance of 0.5 stays in the report, while 250 or -3 drops that client's lines.
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            ' Item type, origin, collection, group, location, model and the Other fields are
            ' tested on the joined Inventory row I. Stock type, category, supplier, warehouse,
            ' description and barcode are tested on the order line od.
            If CB_Item_Type.Text <> "" Then
                sql = sql & " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And i.Origin=@Origin "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If
            ' Whether the category clause is added depends on the combo's text, but the value
            ' bound to @CT_ID is the CT_ID field. That field therefore has to hold the id of the
            ' chosen category when the button is clicked.
            If CB_S_Category.Text <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            ' Supplier follows the same rule as category: the combo's text decides whether the
            ' clause is added, and the S_ID field supplies the compared value.
            If CB_Supplier.Text <> "" Then

                sql = sql & " and od.S_ID=@S_ID "

            End If
            If CB_Collection.Text <> "" Then
                sql = sql & " And I.Collection=@Collection "
            End If
            If CB_Group.Text <> "" Then
                sql = sql & " and I.Item_Group= @Item_Group "
            End If
            If CB_Location.Text <> "" Then
                sql = sql & " and I.Location= @Location "
            End If
            ' Drops every line whose order header has I_ID '0'. Orders with any other I_ID value
            ' stay in the report.
            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            ' Contains match: the '%' wildcards are added in SQL around the bound text. Any % or _
            ' typed by the user therefore also acts as a LIKE pattern.
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            ' Remarks are matched on the order header, so every line of a matching order is kept,
            ' not just the lines whose own text matches.
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If T_Model.Text <> "" Then
                sql = sql & " and I.Model like '%' + @Model + '%' "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.Warehouse=@Warehouse "
            End If
            If CB_Other1.Text <> "" Then
                sql = sql & " And I.Other1 =@Other1 "
            End If
            If CB_Other2.Text <> "" Then
                sql = sql & " And I.Other2 =@Other2 "
            End If
            If T_Other3.Text <> "" Then
                sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
            End If
            ' On sales rows the invoice box is compared with the order's I_ID by exact value.
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and o.I_ID = @Invoice_Number "
            End If
            ' Sales source is compared with the order header's Source, the same column shown in
            ' the Source field of this layout.
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and o.Source=@Sales_Source "
            End If


            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            ' Filter_My_Categories is called before MyCategoryFilter is read, and its text is
            ' spliced as-is into this branch's WHERE clause. Each branch repeats the pair, so
            ' every branch gets the same category condition.
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            'now append returns to sales 
            sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k]
            ,I.External_Ref_Number as [External Ref#]
             ,O.Source,(ord.Final_Price*(-1)/11) as [GST],(ord.Final_Price*(-1)*0.006) as [EFTPOS],
((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1) as [Total_Revenue]  ,
 ((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1)  *0.04

             "
            ' The return branch repeats the sales columns in the same order and puts I.Image_DB in
            ' the same slot, so the union lines up column for column.
            If CB_With_Images.Checked = True Then
                sql = sql & "  
        ,I.Image_DB "
            End If
            ' A return row starts from Order_Return_Details. It is tied to its return header by
            ' return_number and an equal Entry_Date, and to the original sale line by OD_ID, and
            ' that sale line must still meet the sales join to its order. The date range tests the
            ' return's date, so a March sale returned in April shows as a negative row in April's
            ' report. Negating price, quantity and cost makes a 1100 return with total_Cost 500
            ' give Total_Revenue -493.4 and Comission -19.736.
            sql = sql & "     from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
            ' Filters on return rows test the original sale line od and its item I. A barcode
            ' filter therefore finds the returns of that barcode's sale lines.
            If T_Barcode_Filter.Text <> "" Then
                sql = sql & " and od.barcode = @Barcode "
            End If

            If T_Model.Text <> "" Then
                sql = sql & " and I.Model like '%' + @Model + '%' "
            End If


            If CB_Group.Text <> "" Then
                sql = sql & " and I.Item_Group= @Item_Group "
            End If
            ' On return rows the invoice box is compared with ord.Return_Number instead of I_ID.
            ' One typed number can therefore match both an invoice and a return that share it.
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and ord.Return_Number = @Invoice_Number "
            End If
            If CB_Item_Type.Text <> "" Then
                sql = sql & " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And i.Origin=@Origin "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If
            If CB_S_Category.Text <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If CB_Location.Text <> "" Then
                sql = sql & " and I.Location= @Location "
            End If
            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If CB_Supplier.Text <> "" Then

                sql = sql & " and od.S_ID=@S_ID "

            End If
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If

            If CB_Collection.Text <> "" Then
                sql = sql & " And I.Collection=@Collection "
            End If
            ' Warehouse on return rows is the return line's own Warehouse, not the warehouse of
            ' the original sale line.
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and ord.Warehouse=@Warehouse "
            End If

            If CB_Other1.Text <> "" Then
                sql = sql & " And I.Other1 =@Other1 "
            End If
            If CB_Other2.Text <> "" Then
                sql = sql & " And I.Other2 =@Other2 "
            End If
            If T_Other3.Text <> "" Then
                sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
            End If
            If T_Other4.Text <> "" Then
                sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
            End If

            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            ' The client test uses C joined through the original order, so a return is kept or
            ' dropped by the balance of the client who made the purchase.
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            ' Sales source on return rows tests the return header's Source. The Source column
            ' these rows display is still the original order's O.Source.
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and orr.Source=@Sales_Source "
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            'Add Services
            sql = sql & " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],'SERVICE' as [Category],
        od.Qty, od.Final_Price,
        od.Cost_price*od.qty as [Cost] ,
              '0' as [Weight 18K],''
         , O.Source,(od.Final_Price/11) as [GST],(od.Final_Price*0.006) as [EFTPOS],
((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - od.Cost_price*od.qty) as [Total_Revenue] ,
((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - od.Cost_price*od.qty) *0.04"
            ' Service rows have no Inventory join, so the image slot is filled with a fixed
            ' varbinary(max) constant. Its [Image] alias is ignored, because the union keeps the
            ' name Image_DB from the first SELECT.
            If CB_With_Images.Checked = True Then
                sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' Service lines are picked by od.Inventory_Type = 'SERVICE' without any inventory
            ' table. Category is the literal SERVICE, weight is '0' and External Ref# is empty.
            ' Cost is Cost_price times Qty regardless of item type, so Cost_price 30 and Qty 2
            ' give 60.
            sql = sql & " 
            
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type ='SERVICE'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

            ' Only the clauses appended below reach service rows. Barcode, category, supplier,
            ' collection, group, location, model and the Other filters are not applied to them.
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.Warehouse=@Warehouse "
            End If
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            ' With no Inventory join, item type is tested through EXISTS on Inventory by Stock_ID.
            ' While this filter is set, a service line whose Stock_ID has no Inventory row is
            ' dropped.
            If CB_Item_Type.Text <> "" Then
                sql = sql & " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.G_Item_Type=@Item_Type) "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.Origin=@Origin) "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and o.I_ID = @Invoice_Number "
            End If

            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and o.Source=@Sales_Source "
            End If
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If
            'now append services returns to sales 
            sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),
                  '0' as [Weight18k] ,''   ,
		O.Source,(ord.Final_Price*(-1)/11) as [GST],(ord.Final_Price*(-1)*0.006) as [EFTPOS],
	((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1) as [Total_Revenue],
	((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1) *0.04"
            ' Service returns fill the image slot with the same constant as service sales, keeping
            ' the union's column count and type aligned.
            If CB_With_Images.Checked = True Then
                sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' Service returns use the same return joins as item returns, without any inventory
            ' table. Their negated revenue and commission come from the return's own Final_Price
            ' and total_Cost, not from the original line's cost.
            sql = sql & " 
            
             from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='SERVICE'
        and ord.OD_ID=od.ID 
      and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "

            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and ord.Return_Number = @Invoice_Number "
            End If
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            ' As in the service sales branch, item type and origin are tested through EXISTS on
            ' Inventory, because this branch joins no inventory table.
            If CB_Item_Type.Text <> "" Then
                sql = sql & " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.G_Item_Type=@Item_Type) "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And exists (select 1 from Inventory i where i.ID= od.Stock_ID and i.Origin=@Origin) "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and ord.Warehouse=@Warehouse "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and orr.Source=@Sales_Source "
            End If
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            'Add Stones

            sql = sql & " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
              od.cost_price ,
     '0','' ,  
	O.Source,(od.Final_Price/11) as [GST],(od.Final_Price*0.006) as [EFTPOS],
	((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - od.cost_price) as [Total_Revenue],
((od.Final_Price) - (od.Final_Price/11) - (od.Final_Price*0.006) - od.cost_price)*0.04 "
            ' Stone rows also take the constant in the image slot, since they are not joined to
            ' Inventory's Image_DB.
            If CB_With_Images.Checked = True Then
                sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            sql = sql & " 
            
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

            If T_Barcode_Filter.Text <> "" Then
                sql = sql & " and od.barcode = @Barcode "
            End If
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and o.I_ID = @Invoice_Number "
            End If
            If CB_S_Category.Text <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If CB_Group.Text <> "" Then
                sql = sql & " and I.Item_Group= @Item_Group "
            End If
            If CB_Supplier.Text <> "" Then

                sql = sql & " and od.S_ID=@S_ID "

            End If
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If

            If CB_Item_Type.Text <> "" Then
                sql = sql & " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And i.Origin=@Origin "
            End If

            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If

            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and od.Warehouse=@Warehouse "
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and o.Source=@Sales_Source "
            End If
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If
            'now append stones returns to sales 
            sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.Final_Price*(-1), 
              ord.total_Cost*(-1),'0','',
		O.Source,(ord.Final_Price*(-1)/11) as [GST],(ord.Final_Price*(-1)*0.006) as [EFTPOS],
((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1) as [Total_Revenue],
((ord.Final_Price) - (ord.Final_Price/11) - (ord.Final_Price*0.006) - (ord.total_Cost ))*(-1) * 0.04"
            ' The stone return branch uses the same constant image slot as stone sales.
            If CB_With_Images.Checked = True Then
                sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
            End If
            ' Stone returns combine the return joins with Stones_Inventory. Their cost is the
            ' return's total_Cost, negated like price and quantity.
            sql = sql & " 
            
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'
       and Orr.Entry_Date between @Date_From and @Date_To
      and ord.Entry_Date=orr.Entry_Date 
       and od.delete_Flag='0'  "

            If T_Barcode_Filter.Text <> "" Then
                sql = sql & " and od.barcode = @Barcode "
            End If
            If CB_S_Category.Text <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If CB_Group.Text <> "" Then
                sql = sql & " and I.Item_Group= @Item_Group "
            End If
            If CB_Supplier.Text <> "" Then

                sql = sql & " and od.S_ID=@S_ID "

            End If
            If T_Description_Filter.Text <> "" Then
                sql = sql & " and  od.description Like '%' + @Description + '%' "
            End If
            If T_Invoice_Number.Text <> "" Then
                sql = sql & " and ord.Return_Number = @Invoice_Number "
            End If
            If CB_Warehouse.Text <> "" Then
                sql = sql & " and ord.Warehouse=@Warehouse "
            End If
            If CB_Item_Type.Text <> "" Then
                sql = sql & " And i.G_Item_Type=@Item_Type "
            End If
            If CB_Origin.Text <> "" Then
                sql = sql & " And i.Origin=@Origin "
            End If
            If CB_Stock_Type.Text <> "" Then
                sql = sql & " And od.Stock_Type=@Stock_Type "
            End If

            If T_REMARKS.Text <> "" Then
                sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
            End If
            If CB_Exclude_Open_Orders.Checked = True Then
                sql = sql & " and O.I_ID <>'0' "
            End If
            If CB_Exclude_Customers.Checked = True Then
                sql = sql & " and C.Account_Balance between -1 and 1"
            End If
            If T_SALES_SOURCE.Text <> "" Then
                sql = sql & " and orr.Source=@Sales_Source "
            End If
            If CB_Exclude_Filetered_Categories.Checked = True Then
                Filter_My_Categories()
                sql = sql & MyCategoryFilter
            End If

            ' The SQL text is complete at this point. The command is created on the connection and
            ' then receives every parameter, including ones no appended clause refers to.
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Sales_Report_Parameters(cmd)
            adp = New SqlClient.SqlDataAdapter(cmd)


            ' CommandTimeout is in seconds, so the multi-branch union may run for up to six
            ' minutes before the call fails.
            cmd.CommandTimeout = 360
            cmd.CommandTimeout = 360
            ' A new DataTable per click means the columns of a layout used by an earlier click
            ' cannot remain in the bound result.
            Dim T9 As New DataTable
            Try
                ' The connection is opened only for the query, and the Finally block closes it
                ' whether or not the query succeeds. A failure then leaves it closed for the next
                ' click.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(T9)
            Finally
                con.Close()
            End Try
            ' Replacing DataSource rebuilds DG's columns from the table's columns, whose names
            ' come from this layout's first SELECT.
            DG.DataSource = T9
            ' The image column is widened to 150 to match the 110-pixel row height set for
            ' pictures.
            If CB_With_Images.Checked = True Then
                DG.Columns("Image_DB").Width = 150
                DG.RowTemplate.Height = 110
            End If

            ' Binding selects the first row, and this clears that selection so the report opens
            ' with nothing highlighted.
            DG.Rows(0).Selected = False

        Else

            ' For other business names the radio buttons are checked in this order: Services, then
            ' Gold or Diamonds, then Gems, and anything else last. These layouts replace GST,
            ' EFTPOS and commission with one Revenue column, Final_Price minus Cost.
            If RB_Services.Checked Then
                ' Services-only layout. Revenue is Final_Price minus Cost_price times Qty, so
                ' Final_Price 200, Cost_price 30 and Qty 2 give 140. Weight 18K is still computed
                ' from the line's stock type, and any type not listed gives 0.
                sql = " select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],
'SERVICE' as [Category],
        od.Qty, od.Final_Price,
        od.Cost_price*od.qty as [Cost] ,
od.Final_Price- od.Cost_price*od.qty as [Revenue] ,
               case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K]
"
                ' Here the constant is the first SELECT's image column, so DG's column is named
                ' Image, not Image_DB. The Image_DB handling at the end of the method therefore
                ' does not apply to this layout.
                If CB_With_Images.Checked = True Then
                    sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                End If
                ' Service lines are selected by od.Inventory_Type alone, and no Inventory or
                ' Stones_Inventory join is made.
                sql = sql & "                 
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type ='SERVICE'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

                ' This layout applies only description, stock type, remarks, warehouse, invoice,
                ' source and open-order filters. The category-exclusion filter and the
                ' client-balance filter are not added here.
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and od.Warehouse=@Warehouse "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and o.I_ID = @Invoice_Number "
                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and o.Source=@Sales_Source "
                End If

                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If

                'now append services returns to sales 
                sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),
(ord.Final_Price- ord.total_Cost)*(-1),
                    case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K]
        "
                If CB_With_Images.Checked = True Then
                    sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                End If
                ' In this branch the return header is matched on return_number only, without the
                ' Entry_Date equality used by the item return branches.
                sql = sql & " 
                                                

from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='SERVICE'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and ord.Return_Number = @Invoice_Number "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and ord.Warehouse=@Warehouse "
                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and orr.Source=@Sales_Source "
                End If

                ' The command is built, bound and run the same way as in the first layout.
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Sales_Report_Parameters(cmd)
                adp = New SqlClient.SqlDataAdapter(cmd)


                cmd.CommandTimeout = 360
                cmd.CommandTimeout = 360
                Dim T9 As New DataTable
                Try
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(T9)
                Finally
                    con.Close()
                End Try
                ' DG is rebound to this layout's table, whose Revenue and Cost columns the totals
                ' code reads by name.
                DG.DataSource = T9
                DG.Rows(0).Selected = False
                ' N2 shows the weight with two decimals and group separators. It changes only the
                ' display, not the cell values the totals read.
                DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"
                ' The panel is hidden when cost display is OFF. The end of the method sets it
                ' visible and then repeats this check, so the outcome is the same.
                If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
                    P_Details.Visible = False
                End If
            ElseIf RB_GOLD.Checked Or RB_Diamonds.Checked Then
                ' Gold or Diamonds layout: item sales with Revenue, Weight 18K, the client's
                ' Mobile and the item's Location. Its thirteen columns, plus Image_DB when images
                ' are on, must be matched by the return branch below.
                sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
           case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
od.Final_Price - ( case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END) as [Revenue],
           case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K] ,External_Ref_Number as [External Ref#]
           ,C.Mobile,I.Location        "
                If CB_With_Images.Checked = True Then
                    sql = sql & "  
        ,I.Image_DB "
                End If
                sql = sql & " 
             from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If

                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and o.I_ID = @Invoice_Number "
                End If
                If T_Model.Text <> "" Then
                    sql = sql & " and I.Model like '%' + @Model + '%' "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                ' Gold keeps items whose own Inventory_Type is 'Purchase Order' or 'Gold PO', and
                ' Diamonds keeps 'Diamond PO'. This tests the Inventory table's column, not
                ' od.Inventory_Type.
                If RB_GOLD.Checked Then
                    sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
                Else
                    sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"
                End If

                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and o.Source=@Sales_Source "
                End If
                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If CB_Location.Text <> "" Then
                    sql = sql & " and I.Location= @Location "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And I.Collection=@Collection "
                End If

                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and od.Warehouse=@Warehouse "
                End If
                If CB_Other1.Text <> "" Then
                    sql = sql & " And I.Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And I.Other2 =@Other2 "
                End If
                If T_Other3.Text <> "" Then
                    sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
                End If

                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                'now append returns to sales 
                sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
             ord.qty*(-1),ord.Final_Price*(-1),
               ord.total_Cost*(-1),
(ord.Final_Price- ord.total_Cost)*(-1),
                (case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18K] ,I.External_Ref_Number as [External Ref#]
                ,C.Mobile,I.Location       
             "
                ' The return branch adds I.Image_DB in the same slot as the sales branch so both
                ' sides of the union have the same columns.
                If CB_With_Images.Checked = True Then
                    sql = sql & "  
        ,I.Image_DB "
                End If
                ' Item returns are joined as in the other layouts, and the date range applies to
                ' the return's date. Revenue is (ord.Final_Price - ord.total_Cost) negated, so a
                ' 500 return with cost 300 gives -200.
                sql = sql & "   
               from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I
                    where  I.ID= od.Stock_ID and ord.OD_ID=od.ID       and ord.Entry_Date=orr.Entry_Date 
               and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
               and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
               and Orr.Entry_Date between @Date_From and @Date_To
               and od.delete_Flag='0'  "
                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and ord.Return_Number = @Invoice_Number "
                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And I.Collection=@Collection "
                End If

                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and orr.Source=@Sales_Source "
                End If
                If CB_Location.Text <> "" Then
                    sql = sql & " and I.Location= @Location "
                End If
                If T_Model.Text <> "" Then
                    sql = sql & " and I.Model like '%' + @Model + '%' "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                ' The same Gold or Diamonds inventory-type test is applied to the item behind each
                ' returned line.
                If RB_GOLD.Checked Then
                    sql = sql & " and (I.Inventory_Type = 'Purchase Order' or I.Inventory_Type = 'Gold PO' )"
                Else
                    sql = sql & " and (I.Inventory_Type = 'Diamond PO' )"
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Supplier.Text <> "" Then
                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and ord.Warehouse=@Warehouse "
                End If
                If CB_Other1.Text <> "" Then
                    sql = sql & " And I.Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And I.Other2 =@Other2 "
                End If
                If T_Other3.Text <> "" Then
                    sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
                End If
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Sales_Report_Parameters(cmd)
                adp = New SqlClient.SqlDataAdapter(cmd)


                cmd.CommandTimeout = 360
                cmd.CommandTimeout = 360
                Dim T9 As New DataTable
                Try
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(T9)
                Finally
                    con.Close()
                End Try
                ' DG is rebound, and after this the image column is added when images are on.
                DG.DataSource = T9
                ' Mono's grid makes no column for a byte() field (Windows makes an image column at 13): add it empty.
                If CB_With_Images.Checked = True Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
                DG.Rows(0).Selected = False
                ' Weight 18K is displayed with two decimals.
                DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

            ElseIf RB_Gems.Checked Then
                ' Gems layout: stone sales and returns with nine columns, with no weight,
                ' reference, or image column even when images are on. The cost column carries no
                ' alias, so DG names it cost_price, which the totals code falls back to.
                sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
               od.cost_price  ,od.Final_Price- od.cost_price  as [Revenue]
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "


                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and o.I_ID = @Invoice_Number "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Supplier.Text <> "" Then
                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and o.Source=@Sales_Source "
                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and od.Warehouse=@Warehouse "
                End If
                ' The category-exclusion fragment is appended after the stone sales clauses and
                ' again after the stone return clauses.
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If
                'now append stones returns to sales 
                sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
    ord.qty*(-1),ord.Final_Price*(-1), 
         ord.total_Cost*(-1),(ord.Final_Price- ord.total_Cost) * (-1) 
  
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
                ' Stone returns in this layout are matched to their header on return_number only.
                ' Their filters test the original sale line and its Stones_Inventory row.
                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and ord.Return_Number = @Invoice_Number "
                End If

                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and orr.Source=@Sales_Source "
                End If
                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and ord.Warehouse=@Warehouse "
                End If

                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Sales_Report_Parameters(cmd)
                adp = New SqlClient.SqlDataAdapter(cmd)


                cmd.CommandTimeout = 360
                cmd.CommandTimeout = 360
                Dim T9 As New DataTable
                Try
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(T9)
                Finally
                    con.Close()
                End Try
                ' This layout has no Weight 18K column, so no N2 format is set. The totals code
                ' skips the weight sum when that column is missing.
                DG.DataSource = T9
                DG.Rows(0).Selected = False

            Else
                ' Default layout, used when no other radio button matched. It covers item sales
                ' and returns, then services unless excluded, then stones. Each branch has
                ' thirteen columns, plus the image slot: service and stone branches fill External
                ' Ref# and Location with '' and still show C.Mobile.
                sql = "select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
        case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END as [Cost] ,
    (od.Final_Price - case when od.item_type ='Piece' then (od.Cost_price*od.qty) else od.cost_price END ) as [Revenue],
               case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End as [Weight 18K],I.External_Ref_Number as [External Ref#]
      ,C.Mobile,I.Location       
             "
                ' I.Image_DB is the image column name for this whole union when images are on.
                If CB_With_Images.Checked = True Then
                    sql = sql & "  
        ,I.Image_DB "
                End If
                ' Item sales exclude stones here because stones come from their own branch joined
                ' to Stones_Inventory.
                sql = sql & "   
        from Order_Main O, Order_Details OD,Clients C, Inventory I where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type <>'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "


                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and o.Source=@Sales_Source "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And I.Collection=@Collection "
                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Location.Text <> "" Then
                    sql = sql & " and I.Location= @Location "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If T_Model.Text <> "" Then
                    sql = sql & " and I.Model like '%' + @Model + '%' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and od.Warehouse=@Warehouse "
                End If
                If CB_Other1.Text <> "" Then
                    sql = sql & " And I.Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And I.Other2 =@Other2 "
                End If
                If T_Other3.Text <> "" Then
                    sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and o.I_ID = @Invoice_Number "

                End If
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                'now append returns to sales 
                sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),(ord.Final_Price - ord.total_Cost)*(-1),
         (case od.Stock_Type 
            when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750) Else '0' End ) *(-1) as [Weight18k]
            ,I.External_Ref_Number as [External Ref#]
              ,C.Mobile  ,I.Location      
             "
                If CB_With_Images.Checked = True Then
                    sql = sql & "  
        ,I.Image_DB "
                End If
                ' Item returns in this layout match both return_number and Entry_Date to the
                ' return header, and test the return date against the range.
                sql = sql & "     from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type <>'Stones'
             and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "
                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If T_Model.Text <> "" Then
                    sql = sql & " and I.Model like '%' + @Model + '%' "
                End If

                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and ord.Return_Number = @Invoice_Number "
                End If

                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and orr.Source=@Sales_Source "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If CB_Location.Text <> "" Then
                    sql = sql & " and I.Location= @Location "
                End If
                If CB_Collection.Text <> "" Then
                    sql = sql & " And I.Collection=@Collection "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and ord.Warehouse=@Warehouse "
                End If
                If CB_Other1.Text <> "" Then
                    sql = sql & " And I.Other1 =@Other1 "
                End If
                If CB_Other2.Text <> "" Then
                    sql = sql & " And I.Other2 =@Other2 "
                End If
                If T_Other3.Text <> "" Then
                    sql = sql & "  And I.Other3 like '%' + @Other3 + '%' "
                End If
                If T_Other4.Text <> "" Then
                    sql = sql & "  And I.Other4 like '%' + @Other4 + '%' "
                End If
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                'Add Services

                If RB_All_But_Services.Checked = False Then

                    ' Service sales and service returns are added only when RB_All_But_Services is
                    ' unchecked, while stones are added in every case. The service Revenue is
                    ' Final_Price minus Cost_price times Qty.
                    sql = sql & " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],'SERVICE' as [Category],
        od.Qty, od.Final_Price,
        od.Cost_price*od.qty as [Cost] ,(od.Final_Price - od.Cost_price*od.qty),
                case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K],''
         ,C.Mobile, '' "
                    ' The constant fills the image slot for service rows, and the column keeps the
                    ' name Image_DB from the first SELECT.
                    If CB_With_Images.Checked = True Then
                        sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                    End If
                    ' Service lines are selected by od.Inventory_Type with no inventory join. Only
                    ' the description, stock type, source, warehouse, remarks, open-order and
                    ' invoice filters below apply to them.
                    sql = sql & " 
            
        from Order_Main O, Order_Details OD,Clients C where   C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type ='SERVICE'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

                    If T_Description_Filter.Text <> "" Then
                        sql = sql & " and  od.description Like '%' + @Description + '%' "
                    End If
                    If CB_Stock_Type.Text <> "" Then
                        sql = sql & " And od.Stock_Type=@Stock_Type "
                    End If
                    If T_SALES_SOURCE.Text <> "" Then
                        sql = sql & " and o.Source=@Sales_Source "
                    End If
                    If CB_Warehouse.Text <> "" Then
                        sql = sql & " and od.Warehouse=@Warehouse "
                    End If
                    If T_REMARKS.Text <> "" Then
                        sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                    End If
                    If CB_Exclude_Open_Orders.Checked = True Then
                        sql = sql & " and O.I_ID <>'0' "
                    End If
                    If T_Invoice_Number.Text <> "" Then
                        sql = sql & " and o.I_ID = @Invoice_Number "
                    End If

                    'now append services returns to sales 
                    sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],'SERVICE',
       ord.qty*(-1),ord.Final_Price*(-1), 
       ord.total_Cost*(-1),(ord.Final_Price - ord.total_Cost)*(-1),
                  case od.Stock_Type when '9K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_9K_Value & "/750) 
            when '18K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_18K_Value & "/750) 
           when '14K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_14K_Value & "/750) 
        when '21K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_21K_Value & "/750) 
        when '22K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_22K_Value & "/750) 
        when '24K' then (od.Weight_Gold*" & Frm_Main.Stock_Type_24K_Value & "/750)
        Else '0' End as [Weight 18K] ,''   ,C.Mobile, '' "
                    If CB_With_Images.Checked = True Then
                        sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                    End If
                    ' Service returns negate quantity, price and cost, and take Revenue from the
                    ' return's Final_Price minus total_Cost.
                    sql = sql & " 
            
             from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr 
        where  ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID 
            and od.Inventory_Type ='SERVICE'
        and ord.OD_ID=od.ID 
      and ord.Entry_Date=orr.Entry_Date 
       and Orr.Entry_Date between @Date_From and @Date_To
       and od.delete_Flag='0'  "

                    If T_Invoice_Number.Text <> "" Then
                        sql = sql & " and ord.Return_Number = @Invoice_Number "
                    End If

                    If T_SALES_SOURCE.Text <> "" Then
                        sql = sql & " and orr.Source=@Sales_Source "
                    End If
                    If T_Description_Filter.Text <> "" Then
                        sql = sql & " and  od.description Like '%' + @Description + '%' "
                    End If
                    If CB_Stock_Type.Text <> "" Then
                        sql = sql & " And od.Stock_Type=@Stock_Type "
                    End If
                    If T_REMARKS.Text <> "" Then
                        sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                    End If
                    If CB_Warehouse.Text <> "" Then
                        sql = sql & " and ord.Warehouse=@Warehouse "
                    End If
                    If CB_Exclude_Open_Orders.Checked = True Then
                        sql = sql & " and O.I_ID <>'0' "
                    End If

                End If

                'Add Stones

                sql = sql & " Union ALl select  Od.Barcode,C.Name,o.I_ID as [Inv/Ret#],O.O_Date as [Date],I.Category,
        od.Qty, od.Final_Price,
              od.cost_price ,od.Final_Price- od.cost_price ,
     '0',''   ,C.Mobile, '' "
                ' Stone sales fill the image slot with the same constant as services.
                If CB_With_Images.Checked = True Then
                    sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                End If
                ' Stone sales use Stones_Inventory, and their cost_price is a line total without a
                ' Qty factor: Final_Price 800 with cost_price 450 gives Revenue 350.
                sql = sql & " 
            
        from Order_Main O, Order_Details OD,Clients C, Stones_Inventory I
          where  I.ID= od.Stock_ID and C.ID=O.C_ID 
        and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID and od.Inventory_Type = 'Stones'
        and Od.Entry_Date between @Date_From and @Date_To  
        and od.delete_Flag='0'  "

                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and o.I_ID = @Invoice_Number "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and o.Source=@Sales_Source "
                End If

                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If

                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and od.Warehouse=@Warehouse "
                End If
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If
                'now append stones returns to sales 
                sql = sql & " UNION ALL select  Od.Barcode,C.Name,ord.Return_Number,Orr.Entry_Date as [Date],I.Category,
       ord.qty*(-1),ord.Final_Price*(-1), 
              ord.total_Cost*(-1),(ord.Final_Price- ord.total_Cost)*(-1),'0',''   ,C.Mobile ,'' "
                ' Stone returns also use the constant image slot so their column count matches the
                ' item branches.
                If CB_With_Images.Checked = True Then
                    sql = sql & " ,
        CAST(0x424d42000000000000003e0000002800000001000000010000000100010000000000040000000000000000000000000000000000000000000000ffffff008000000000 as varbinary(max)) as [Image]
"
                End If
                ' Stone returns join Stones_Inventory through the original sale line and test the
                ' return date against the range.
                sql = sql & " 
            
       from Order_Main O, Order_Details OD,ORder_return_details ord,Clients C, Order_Return Orr , Stones_Inventory I where  I.ID= od.Stock_ID 
       and ord.delete_Flag='0' and  orr.return_number =ord.return_number and C.ID=O.C_ID and ord.OD_ID=od.ID 
       and ord.Delete_Flag='0' and  OD.Entry_Date=O.O_Date and O.O_ID = OD.O_ID  and od.Inventory_Type ='Stones'
       and Orr.Entry_Date between @Date_From and @Date_To
      and ord.Entry_Date=orr.Entry_Date 
       and od.delete_Flag='0'  "

                If T_Barcode_Filter.Text <> "" Then
                    sql = sql & " and od.barcode = @Barcode "
                End If
                If CB_Stock_Type.Text <> "" Then
                    sql = sql & " And od.Stock_Type=@Stock_Type "
                End If
                If CB_Group.Text <> "" Then
                    sql = sql & " and I.Item_Group= @Item_Group "
                End If
                If CB_S_Category.Text <> "" Then
                    sql = sql & " and od.CT_ID=@CT_ID "
                End If
                If CB_Supplier.Text <> "" Then

                    sql = sql & " and od.S_ID=@S_ID "

                End If
                If T_Description_Filter.Text <> "" Then
                    sql = sql & " and  od.description Like '%' + @Description + '%' "
                End If
                If T_Invoice_Number.Text <> "" Then
                    sql = sql & " and ord.Return_Number = @Invoice_Number "
                End If

                If T_SALES_SOURCE.Text <> "" Then
                    sql = sql & " and orr.Source=@Sales_Source "
                End If
                If CB_Warehouse.Text <> "" Then
                    sql = sql & " and ord.Warehouse=@Warehouse "
                End If
                If CB_Exclude_Open_Orders.Checked = True Then
                    sql = sql & " and O.I_ID <>'0' "
                End If
                If T_REMARKS.Text <> "" Then
                    sql = sql & " and o.Remarks like  '%' + @Remarks + '%' "
                End If
                If CB_Exclude_Filetered_Categories.Checked = True Then
                    Filter_My_Categories()
                    sql = sql & MyCategoryFilter
                End If

                ' The command is run the same way as in the other layouts, with every parameter
                ' bound after the text is final.
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Sales_Report_Parameters(cmd)
                adp = New SqlClient.SqlDataAdapter(cmd)


                cmd.CommandTimeout = 360
                cmd.CommandTimeout = 360
                Dim T9 As New DataTable
                Try
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(T9)
                Finally
                    con.Close()
                End Try
                ' DG is rebound, and after this the image column is added when images are on.
                DG.DataSource = T9
                ' Mono's grid makes no column for a byte() field (Windows makes an image column at 13): add it empty.
                If CB_With_Images.Checked = True Then Cls_Grid_Picture_Column.Add(DG, "Image_DB")
                ' Weight 18K is shown with two decimals. Stone and service rows carry 0 or '0' in
                ' it.
                DG.Columns("Weight 18K").DefaultCellStyle.Format = "N2"

                ' Width and row height are set here for this layout, and the common block after
                ' the layouts sets them again along with the stretch layout.
                If CB_With_Images.Checked = True Then
                    DG.Columns("Image_DB").Width = 150
                    DG.RowTemplate.Height = 110
                End If

                DG.Rows(0).Selected = False
            End If
        End If

        ' Runs for every layout but needs a column named Image_DB. The services-only layout names
        ' its column Image, and Gems has none, so both skip it. DirectCast expects this column to
        ' be a DataGridViewImageColumn, and Stretch fits each picture to the 150-wide, 110-high
        ' cell.
        If CB_With_Images.Checked = True AndAlso DG.Columns.Contains("Image_DB") Then
            DG.Columns("Image_DB").Width = 150
            DG.RowTemplate.Height = 110
            DirectCast(DG.Columns("Image_DB"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        End If
        ' The running totals live in the text boxes themselves. Each is reset to "0" before the
        ' loop, or the previous click's totals would be added to.
        Try
            ' Silver, platinum and tax totals are only reset here. This method adds nothing to
            ' them.
            T_Total_Gold.Text = "0"
            T_TOTAL_SILVER.Text = "0"
            T_TOTAL_PLATINUM.Text = "0"
            T_Total_Qty.Text = "0"
            T_Total_Sales.Text = "0"
            T_Total_Costs.Text = "0"
            T_Total_Tax.Text = "0"
            T_TOTAL_SALES_AFTER_RETURNS.Text = "0"
            T_Total_Revenue.Text = "0"
            ' The loop reads DG's cells by column name, row by row, starting at row 0.
            i = 0
            Do
                ' Rows with a negative Final_Price, which are the negated return rows, are painted
                ' yellow. CInt rounds first, so a price of -0.40 becomes 0 and that row is not
                ' highlighted.
                If CInt(DG.Item("Final_Price", i).Value.ToString) < 0 Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If

                ' Each total is read back from its text box with CDbl, increased by the cell
                ' value, and written back as text. The text boxes therefore hold plain numbers
                ' until the formatting after the loop.
                T_Total_Qty.Text = CDbl(T_Total_Qty.Text) + CDbl(DG.Item("Qty", i).Value.ToString)
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG.Item("Final_Price", i).Value.ToString)
                ' Layouts with a Revenue column sum it. The per-business layout has only
                ' Total_Revenue, which is already net of GST and EFTPOS: 1100 sold at cost 500
                ' adds 493.4 there, against 600 in a Revenue layout.
                T_Total_Revenue.Text = CDbl(T_Total_Revenue.Text) + CDbl(DG.Item(If(DG.Columns.Contains("Revenue"), "Revenue", "Total_Revenue"), i).Value.ToString)
                ' The Gems layout has no Weight 18K column, so the gold total stays 0 for it.
                If DG.Columns.Contains("Weight 18K") Then T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG.Item("Weight 18K", i).Value.ToString)
                ' Gems exposes its cost column as cost_price because its SELECT gives no alias.
                ' Every other layout names it Cost.
                T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + CDbl(DG.Item(If(DG.Columns.Contains("Cost"), "Cost", "cost_price"), i).Value.ToString)
                ' Copied after every row, so after the loop it equals the sales total with return
                ' rows already subtracted.
                T_TOTAL_SALES_AFTER_RETURNS.Text = T_Total_Sales.Text
                ' The loop stops when i reaches DG.Rows.Count - 1. With a count of 5 it sums rows
                ' 0 to 3. Any exception inside, such as a DBNull cell that CDbl cannot convert,
                ' ends summing at that row, and the empty Catch keeps the totals reached so far.
                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch ex As Exception
        End Try
        ' Formatting runs only after summing, because the loop reads each total back from its text
        ' on every row.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")
        T_Total_Revenue.Text = Format(T_Total_Revenue.Text, "Standard")

        ' The panel is shown for each report and then hidden again when cost display is OFF, so
        ' the setting applies to every layout.
        P_Details.Visible = True
        ' The gold label is reset on each click, whichever layout ran.
        L_Total_Gold.Text = "Total Gold 18K"
        ' When the main form's Gen_Show_Cost_Price is OFF, P_Details stays hidden for every
        ' layout.
        If Frm_Main.Gen_Show_Cost_Price = "OFF" Then
            P_Details.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Adds every filter parameter on each call, whether or not its clause was appended. One
    ''' named parameter can be referenced from several UNION ALL branches and binds the same
    ''' value in all of them. Each value but the two dates is a String, so AddWithValue sends it
    ''' as nvarchar, including the values compared with id columns.
    ''' </summary>
    Private Sub Add_Sales_Report_Parameters(ByVal Report_Command As SqlClient.SqlCommand)
        Report_Command.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
        ' DTP_TO's time of day is discarded before adding 23:59:59. A picker showing 5 March at
        ' 10:15 binds 5 March 23:59:59, so lines entered that afternoon are included.
        Report_Command.Parameters.AddWithValue("@Date_To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        Report_Command.Parameters.AddWithValue("@Barcode", T_Barcode_Filter.Text)
        Report_Command.Parameters.AddWithValue("@Item_Type", CB_Item_Type.Text)
        Report_Command.Parameters.AddWithValue("@Origin", CB_Origin.Text)
        Report_Command.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        ' CT_ID & "" turns the field into a String, and a Nothing value becomes "". The value is
        ' bound even when the category combo is empty, in which case no clause refers to it.
        Report_Command.Parameters.AddWithValue("@CT_ID", CT_ID & "")
        ' S_ID is converted the same way and is compared with od.S_ID only when the supplier combo
        ' has text.
        Report_Command.Parameters.AddWithValue("@S_ID", S_ID & "")
        Report_Command.Parameters.AddWithValue("@Collection", CB_Collection.Text)
        Report_Command.Parameters.AddWithValue("@Item_Group", CB_Group.Text)
        Report_Command.Parameters.AddWithValue("@Location", CB_Location.Text)
        ' The bare text is bound here. The surrounding '%' wildcards are added in the SQL, so
        ' contains matching does not depend on this value.
        Report_Command.Parameters.AddWithValue("@Description", T_Description_Filter.Text)
        Report_Command.Parameters.AddWithValue("@Remarks", T_REMARKS.Text)
        Report_Command.Parameters.AddWithValue("@Model", T_Model.Text)
        Report_Command.Parameters.AddWithValue("@Warehouse", CB_Warehouse.Text)
        Report_Command.Parameters.AddWithValue("@Other1", CB_Other1.Text)
        Report_Command.Parameters.AddWithValue("@Other2", CB_Other2.Text)
        Report_Command.Parameters.AddWithValue("@Other3", T_Other3.Text)
        Report_Command.Parameters.AddWithValue("@Other4", T_Other4.Text)
        ' One invoice value serves two comparisons: o.I_ID on sales branches and ord.Return_Number
        ' on return branches.
        Report_Command.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        ' Sales source is compared with o.Source on sales branches and with orr.Source on return
        ' branches.
        Report_Command.Parameters.AddWithValue("@Sales_Source", T_SALES_SOURCE.Text)
    End Sub

End Class
